' Stand-in for System.Management, which Mono leaves unimplemented. It answers the one WMI query
' the program makes, Win32_NetworkAdapterConfiguration, from .NET's NetworkInterface list: an
' adapter is IP-enabled when it is not the loopback and has an IP address, and its MacAddress is
' given in WMI's colon form ("02:FC:00:00:00:01").
Imports System.Net.NetworkInformation

Namespace Global.System.Management

    Public Class ManagementClass
        Implements IDisposable

        Public Sub New(ByVal aPath As String)
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Dim wList As New ManagementObjectCollection
            For Each wNic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                Dim wObject As New ManagementObject
                wObject.Values("IPEnabled") = wNic.NetworkInterfaceType <> NetworkInterfaceType.Loopback AndAlso wNic.GetIPProperties().UnicastAddresses.Count > 0
                wObject.Values("MacAddress") = String.Join(":", Array.ConvertAll(wNic.GetPhysicalAddress().GetAddressBytes(), Function(b) b.ToString("X2")))
                wList.Add(wObject)
            Next
            Return wList
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObjectCollection
        Inherits Collections.Generic.List(Of ManagementObject)
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class ManagementObject
        Implements IDisposable
        Friend ReadOnly Values As New Collections.Generic.Dictionary(Of String, Object)

        Default Public ReadOnly Property Item(ByVal aName As String) As Object
            Get
                Return Values(aName)
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
