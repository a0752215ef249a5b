Imports System.Configuration.Install
Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32

''' <summary>
''' Gives the tests a registry and a database of their own, and installs a trial licence that
''' they run behind.
''' </summary>
<SetUpFixture()> _
Public Class TestSetup

    Friend Const ENCRYPT_KEY As String = "YOUR-ENCRYPTION-KEY"
    ' The key as the installer and the provider name it.
    Private Const REGISTRY_KEY As String = "SOFTWARE\\SpeechSupport\\"
    Private Shared folder As String

    <OneTimeSetUp()> _
    Public Sub SetUp()
        folder = Path.Combine(Path.GetTempPath(), "SpeechSupport.Tests." & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(folder, "registry"))
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", Path.Combine(folder, "registry"))
        UseShippedDatabase()
        Install("0")
    End Sub

    <OneTimeTearDown()> _
    Public Sub TearDown()
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>
    ''' Puts a new copy of the shipped database where the program reads it.
    ''' </summary>
    Friend Shared Function UseShippedDatabase() As String
        Dim database As String = Path.Combine(folder, "SpeechSupport.db")
        Microsoft.Data.Sqlite.SqliteConnection.ClearAllPools()
        File.Copy(Path.Combine(TestContext.CurrentContext.TestDirectory, "SpeechSupport.db"), database, True)
        AppDomain.CurrentDomain.SetData("DataDirectory", folder & Path.DirectorySeparatorChar)
        Return database
    End Function

    ''' <summary>
    ''' Installs the licence of the given type (0: trial) as InstallUtil does.
    ''' </summary>
    Friend Shared Sub Install(ByVal type As String)
        Dim installer As New CustomInstaller()
        installer.Context = New InstallContext()
        installer.Context.Parameters("type") = type
        installer.Install(New Hashtable())
    End Sub

    Friend Shared Sub Uninstall()
        Dim installer As New CustomInstaller()
        installer.Context = New InstallContext()
        installer.Uninstall(New Hashtable())
    End Sub

    Friend Shared Property LicenceValue() As String
        Get
            Return CStr(Registry.LocalMachine.OpenSubKey(REGISTRY_KEY).GetValue("lic"))
        End Get
        Set(ByVal value As String)
            Registry.LocalMachine.CreateSubKey(REGISTRY_KEY).SetValue("lic", value)
        End Set
    End Property

    ''' <summary>
    ''' Clicks a control as the mouse does (the keys never take the focus, so PerformClick
    ''' ignores them).
    ''' </summary>
    Friend Shared Sub Click(ByVal control As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Lets the form's timers tick until the condition holds, for two seconds at most.
    ''' </summary>
    Friend Shared Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim deadline As DateTime = Now.AddSeconds(2)
        Do Until condition() OrElse Now > deadline
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    ''' <summary>
    ''' Runs the action while a timer hands each window that opens meanwhile to onWindow (by
    ''' default nothing) and closes it. Gives the message of each message box and the title of
    ''' each other window.
    ''' </summary>
    Friend Shared Function RunClosingWindows(ByVal action As Action, Optional ByVal onWindow As Action(Of Form) = Nothing) As List(Of String)
        Dim before As New List(Of Form)(Application.OpenForms.Cast(Of Form)())
        Dim seen As New List(Of String)
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, _
                Sub()
                    For Each window As Form In Application.OpenForms.Cast(Of Form)().Except(before).ToList()
                        Dim message As FieldInfo = window.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        seen.Add(If(message Is Nothing, window.Text, CStr(message.GetValue(window))))
                        If onWindow IsNot Nothing Then onWindow(window)
                        window.Close()
                        before.Add(window)
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return seen
    End Function

End Class

''' <summary>
''' A test of the main window: each test gets a new one, shown, on a copy of the shipped
''' database.
''' </summary>
Public MustInherit Class MainFormTest

    Protected form As MainForm
    Protected database As String

    <SetUp()> _
    Public Sub OpenForm()
        Me.database = TestSetup.UseShippedDatabase()
        Me.form = New MainForm()
        Me.form.Show()
    End Sub

    <TearDown()> _
    Public Sub CloseForm()
        Me.form.Dispose()
    End Sub

    Protected Sub Press(ByVal ParamArray keys As Control())
        For Each key As Control In keys
            TestSetup.Click(key)
        Next
    End Sub

End Class
