Imports System.Linq
Imports Mono.Data.Sqlite

''' <summary>
''' A SQLite database file made from one of the shipped schema files, in a folder of its own that
''' also takes the error logs. ConnStr is what the program's classes are given.
''' </summary>
Public Class TestDb
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "rc3test-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly File As String
    Public ReadOnly ConnStr As String

    Public Sub New(ByVal aSchema As String)
        Directory.CreateDirectory(Folder)
        File = Path.Combine(Folder, Path.GetFileNameWithoutExtension(aSchema) & ".db")
        ConnStr = "Data Source=" & File
        Execute(IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Schema", aSchema)))
    End Sub

    Public Function Execute(ByVal aSql As String) As Integer
        Using wCn As New SqliteConnection(ConnStr), wCmd As New SqliteCommand(aSql, wCn)
            wCn.Open()
            Return wCmd.ExecuteNonQuery()
        End Using
    End Function

    Public Function Scalar(ByVal aSql As String) As Object
        Using wCn As New SqliteConnection(ConnStr), wCmd As New SqliteCommand(aSql, wCn)
            wCn.Open()
            Return wCmd.ExecuteScalar()
        End Using
    End Function
End Class

''' <summary>
''' Answers the forms a job opens, as a user would: each step acts on the next form shown, in the
''' order given; forms shown as windows, not dialogs, are left alone. Message boxes get no step: their text is kept in Messages and they are closed.
''' </summary>
Public Class FormDriver
    Implements IDisposable

    Private ReadOnly wSteps As New Queue(Of Action(Of Form))
    Private ReadOnly wSeen As New HashSet(Of Form)
    Private WithEvents wTimer As New Timer With {.Interval = 100}
    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly Shown As New List(Of String)
    ''' <summary>Dialogs that only open others, left to themselves.</summary>
    Public ReadOnly Ignore As New HashSet(Of String)
    ''' <summary>Windows (forms not shown as dialogs) that get steps all the same.</summary>
    Public ReadOnly Windows As New HashSet(Of String)
    ''' <summary>The button that answers message boxes that have one of that text; the others are closed.</summary>
    Public Answer As String

    Public Sub New(ByVal ParamArray aSteps() As Action(Of Form))
        For Each wStep In aSteps
            wSteps.Enqueue(wStep)
        Next
        wTimer.Start()
    End Sub

    Private Sub wTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles wTimer.Tick
        For Each wForm As Form In Application.OpenForms.Cast(Of Form)().Reverse().ToList()
            If Not wForm.Visible OrElse Not (wForm.Modal OrElse Windows.Contains(wForm.GetType().Name)) OrElse wSeen.Contains(wForm) OrElse Ignore.Contains(wForm.GetType().Name) Then Continue For
            wSeen.Add(wForm)
            Shown.Add(wForm.GetType().Name)
            If wForm.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(wForm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(wForm)))
                Dim wAnswer As Button = wForm.Controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text = Answer)
                If wAnswer Is Nothing Then wForm.Close() Else wAnswer.PerformClick()
            ElseIf wSteps.Count > 0 Then
                Dim wStep As Action(Of Form) = wSteps.Dequeue()
                wForm.BeginInvoke(Sub() wStep(wForm))
            End If
            Exit For
        Next
    End Sub

    Public Shared Function Find(Of T As Control)(ByVal aForm As Form, ByVal aName As String) As T
        Return CType(aForm.Controls.Find(aName, True)(0), T)
    End Function

    Public Shared Sub SetText(ByVal aForm As Form, ByVal aName As String, ByVal aText As String)
        Find(Of Control)(aForm, aName).Text = aText
    End Sub

    Public Shared Sub CloseForm(ByVal aForm As Form)
        aForm.Close()
    End Sub

    Public Shared Sub Click(ByVal aForm As Form, ByVal aName As String)
        Find(Of Button)(aForm, aName).PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        wTimer.Dispose()
    End Sub
End Class

''' <summary>
''' A one-message SMTP server on 127.0.0.1 for the e-mail jobs: it accepts what it is sent and
''' keeps the DATA part in Message.
''' </summary>
Public Class SmtpSink
    Private ReadOnly wListener As Net.Sockets.TcpListener
    Private ReadOnly wWorker As Threading.Tasks.Task
    Public Message As String = ""

    Public Sub New(Optional ByVal aPort As Integer = 0)
        wListener = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, aPort)
        wListener.Start()
        wWorker = Threading.Tasks.Task.Run(AddressOf Serve)
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(wListener.LocalEndpoint, Net.IPEndPoint).Port
        End Get
    End Property

    Private Sub Serve()
        Using wClient = wListener.AcceptTcpClient(), wReader As New StreamReader(wClient.GetStream()), wWriter As New StreamWriter(wClient.GetStream()) With {.AutoFlush = True, .NewLine = vbCrLf}
            wWriter.WriteLine("220 localhost")
            Do
                Dim wLine As String = wReader.ReadLine()
                If wLine Is Nothing Then Exit Do
                If wLine.StartsWith("DATA") Then
                    wWriter.WriteLine("354 go on")
                    Do
                        wLine = wReader.ReadLine()
                        If wLine = "." Then Exit Do
                        Message &= wLine & vbLf
                    Loop
                    wWriter.WriteLine("250 queued")
                ElseIf wLine.StartsWith("QUIT") Then
                    wWriter.WriteLine("221 bye")
                    Exit Do
                Else
                    wWriter.WriteLine("250 ok")
                End If
            Loop
        End Using
        wListener.Stop()
    End Sub

    Public Sub Wait()
        wWorker.Wait(5000)
    End Sub
End Class

''' <summary>
''' Points the program's globals at new databases made from the shipped schemas, with the error
''' log beside them.
''' </summary>
Public Class AppDb
    Public ReadOnly Db As New TestDb("RadioCache3.sql")
    Public ReadOnly Local As New TestDb("local.sql")
    Public ReadOnly Server As New TestDb("server.sql")

    Public Sub New()
        RadioCache3.AppState.DataSource = Db.File
        RadioCache3.AppState.AppFolder = Db.Folder
        RadioCache3.AppState.LocalConnStr = Local.ConnStr
        RadioCache3.AppState.ServerConnStr = Server.ConnStr
    End Sub

    ''' <summary>Runs the program's licence gate the first time, registering this computer.</summary>
    Public Function FirstStart() As Integer
        Using New FormDriver(AddressOf DorsaraRegistrationTests.Register)
            Return RadioCache3.AppState.CheckLicence()
        End Using
    End Function

    Public ReadOnly Property ErrorLog As String
        Get
            Dim wFile As String = Path.Combine(Db.Folder, "ErrorLog.TXT")
            Return If(IO.File.Exists(wFile), IO.File.ReadAllText(wFile), "")
        End Get
    End Property
End Class
