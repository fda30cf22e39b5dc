Imports System.IO

''' <summary>
''' The program's globals. Being a Module, each member serves as AppState.X and as the bare name.
''' Where the forms call one thing by several names, the names are read-only views of one value.
''' </summary>
Public Module AppState

    ' ----- where the program's files are (from the settings, relative to the program's folder) -----

    Private Function SettingPath(ByVal aSetting As String) As String
        Return Path.Combine(Application.StartupPath, aSetting)
    End Function

    ''' <summary>The folder of the error log.</summary>
    Public AppFolder As String = SettingPath(My.Settings.LogFolder)
    ''' <summary>RadioCache3's database file, for PageDataAccess and SqlDataAccess.</summary>
    Public DataSource As String = SettingPath(My.Settings.DatabaseFile)
    ''' <summary>Named in PageDataAccess's connection string; the OleDb stand-in ignores it.</summary>
    Public Const Provider As String = "Microsoft.ACE.OLEDB.12.0"
    ''' <summary>DORSARA's local database and the registration server's.</summary>
    Public LocalConnStr As String = "Data Source=" & SettingPath(My.Settings.LocalDatabaseFile)
    Public ServerConnStr As String = "Data Source=" & SettingPath(My.Settings.ServerDatabaseFile)

    Public ReadOnly Property DESIGN_MODE As String
        Get
            Return AppFolder
        End Get
    End Property
    Public ReadOnly Property StopOnErrors As String
        Get
            Return AppFolder
        End Get
    End Property
    Public ReadOnly Property EXCEPTION_POLICY As String
        Get
            Return AppFolder
        End Get
    End Property
    Public ReadOnly Property Msg_Caption As String
        Get
            Return AppFolder
        End Get
    End Property
    Public ReadOnly Property LogSource As String
        Get
            Return AppFolder
        End Get
    End Property
    Public ReadOnly Property bcLOGUSERERRORS As String
        Get
            Return AppFolder
        End Get
    End Property
    Public ReadOnly Property errorLogFile As String
        Get
            Return AppFolder
        End Get
    End Property
    Public ReadOnly Property mstrIniFile As String
        Get
            Return AppFolder
        End Get
    End Property

    ' ----- the message caption -----

    Public Const AppName As String = "RadioCache3"
    Public Const MsgTitle As String = AppName
    Public Const CONSTANT_MSG_TITLE As String = AppName
    Public Const AppName1 As String = AppName
    Public Const TXT_APPNAME As String = AppName
    Public Const gs_AppName As String = AppName
    Public Const cmMSGCAPTSPP As String = AppName
    Public Const mladbGeneralMessage As String = AppName
    Public Const strApplicationTitle As String = AppName

    Public ReadOnly AppVersion As String = My.Application.Info.Version.ToString()
    Public ReadOnly AppCopyright As String = My.Application.Info.Copyright

    ' ----- the error logger and quote doubling -----

    Public ErrorLogger As New Functions With {.parmApplication = AppName}

    Public Function EscapeSql(ByVal aText As String) As String
        Return ErrorLogger.EditTextForQuotes(aText)
    End Function
    Public Function safeString(ByVal aText As String) As String
        Return EscapeSql(aText)
    End Function
    Public Function KILL_QUOTES(ByVal aText As String) As String
        Return EscapeSql(aText)
    End Function

    ' ----- what the forms share -----

    ''' <summary>The current incident, chosen in frmIncident.</summary>
    Public incidentId As Integer
    ''' <summary>The ids the hidden statements of GetStatement and frmRadio take.</summary>
    Public DbId As Integer
    Public SQL_FILTER As Integer
    Public BaseData As Integer
    Public _mw_LocID As Integer
    ''' <summary>The user code written as CREATE_USER and CHNG_USER of a radio.</summary>
    Public Const USERROLE_CACHE_OWNER As Integer = 1
    ''' <summary>The table frmCell saves its grid to, and what it says when that worked.</summary>
    Public Const Cell_Update As String = "radios"
    Public Const COMMITED_TRANSACTION As String = "Changes saved."
    ''' <summary>The radio types ticked in frmPrintRadioTypeSelection, as "(3,7)", or Nothing.</summary>
    Public SelectedRadioTypes As String
    ''' <summary>frmRadio's copy of its fields (SaveSettings), pasted back by LoadSettings.</summary>
    Public SortField As String
    Public SortModel As String
    Public SortSerialNo As String
    Public SortCustomerRef As String
    Public AmountPaid As Decimal
    Public SortDatePurchased As String
    Public SortSupplier As String
    Public SortNotes As String
    ''' <summary>frmIncident's answer: 0 when it was cancelled.</summary>
    Public gi_Menu As Integer
    Public gs_Task As String
    ''' <summary>The seconds frmPurchaseReminder counts down.</summary>
    Public bg As Integer = 10


    ' ----- the licence: handed on to DORSARA, whose one rule is that the activation code is
    ' ----- Functions.EncryptData(this computer's code), kept in its local system table -----

    Private Const EncIV As String = "RadioCache3.iv"
    Private Const EncKey As String = "RadioCache3.key"
    Private wVoxTimer As Timer

    Private Function LicenceFunctions() As Functions
        Return New Functions With {.parmIV = EncIV, .parmKey = EncKey}
    End Function

    ''' <summary>
    ''' DORSARA's licence gate: 1 or 2 end the program, 3 is the trial, 4 the trial over and 5
    ''' activated. The first run registers this computer and starts the trial.
    ''' </summary>
    Public Function CheckLicence() As Integer
        Return New Registration2().CheckRegistration(ServerConnStr, LocalConnStr, AppFolder, My.Settings.ApplicationId, EncIV, EncKey, TrialDays)
    End Function

    ''' <summary>This computer's code, as DORSARA keeps it.</summary>
    Public ReadOnly Property OrgCode As String
        Get
            Return New Registration2().GetSystemTableComputerCode(LocalConnStr, AppFolder)
        End Get
    End Property
    Public ReadOnly Property gs_NodeID As String
        Get
            Return OrgCode
        End Get
    End Property

    Public ReadOnly Property InstallDate As String
        Get
            Return New Registration2().ReadSystemTable(LocalConnStr, AppFolder).Tables(0).Rows(0)("installDate").ToString()
        End Get
    End Property

    ''' <summary>The days of the trial, counted from the first run.</summary>
    Public Const TrialDays As Integer = 30

    ''' <summary>The activation code that DORSARA takes for aComputerCode.</summary>
    Public Function CheckActivationCode(ByVal aComputerCode As String) As String
        Return LicenceFunctions().EncryptData(aComputerCode)
    End Function

    Public Function DeCode(ByVal aCode As String) As String
        Return LicenceFunctions().DecryptData(aCode)
    End Function

    ''' <summary>True when the code DORSARA keeps is this computer's activation code.</summary>
    Public Function CheckActivated() As Boolean
        Return Not Check_Valid_1(OrgCode)
    End Function

    ''' <summary>True where a trial date code is refused: its date is past.</summary>
    Public Function IsDateValid(ByVal aCode As String) As Boolean
        Return DateDiff(DateInterval.Day, Today, CDate(DeCode(aCode))) < 0
    End Function

    ''' <summary>True when aCode decodes to this computer's code.</summary>
    Public Function IsValues(ByVal aCode As String) As Boolean
        Try
            Return DeCode(aCode) = OrgCode
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>The activation code is kept where CheckRegistration reads it at the next start.</summary>
    Public Sub SaveGlobals(ByVal aKey As String, ByVal aValue As String)
        If aKey = "Activation Code" Then
            Call New Registration2().UpdateSystemTable_ActivationCode(LocalConnStr, AppFolder, EncIV, EncKey, aValue)
        End If
    End Sub

    Public UserId As String
    Public Activated As String

    ''' <summary>The user named in the error reports.</summary>
    Public Sub SaveUserId(ByVal aUserId As String)
        ErrorLogger.parmUser = aUserId
    End Sub

    ''' <summary>Shows frmPurchaseReminder every quarter hour while it is enabled (during the trial).</summary>
    Public Function VoxTimer() As Timer
        If wVoxTimer Is Nothing Then
            wVoxTimer = New Timer With {.Interval = 15 * 60 * 1000}
            AddHandler wVoxTimer.Tick, Sub() Call New frmPurchaseReminder().ShowDialog()
        End If
        Return wVoxTimer
    End Function

    ''' <summary>True when this computer's code is known.</summary>
    Public Function Encrypt_Str_1(ByVal aNodeID As String) As Boolean
        Return Not String.IsNullOrEmpty(aNodeID)
    End Function

    ''' <summary>True where the code DORSARA keeps is refused for aNodeID.</summary>
    Public Function Check_Valid_1(ByVal aNodeID As String) As Boolean
        Return CStr(New Registration2().GetAuthorizationCode(LocalConnStr, AppFolder)) <> CheckActivationCode(aNodeID)
    End Function

    Public Function Check_Valid_Str() As Boolean
        Return CheckActivated()
    End Function

    Public Function END_App_Message(ByVal aResult As String) As String
        Return "Activation: " & aResult & ". Press Continue to open the program."
    End Function

End Module

''' <summary>Statements the program builds from a table's name.</summary>
Public Module AppFunctions
    Public Function DORSARAGetSelectSQL(ByVal aTable As String) As String
        Return "SELECT * FROM " & aTable
    End Function
End Module

Public Module AppConstants
    Public Const TABLE_State As String = "State"
End Module
