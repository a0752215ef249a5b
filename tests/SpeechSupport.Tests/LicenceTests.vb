Imports System.ComponentModel

''' <summary>
''' Checks the licence gate. Each test installs or uninstalls a licence through TestSetup, then
''' either runs the program's entry point under RunClosingWindows or asks RegistryLicenseProvider
''' directly. Each Finally ends with an uninstall and a trial install, so later tests run behind a
''' new trial licence.
''' </summary>
Public Class LicenceTests

    ''' <summary>
    ''' Gives one string per window that opens: the title SpeechSupport when the main window opens,
    ''' or the text of a licence message box.
    ''' </summary>
    Private Shared Function Start() As List(Of String)
        Return TestSetup.RunClosingWindows(AddressOf MainForm.Main)
    End Function

    ' The start opens the main window behind a product or live trial licence only.
    <Test()> _
    Public Sub StartOpensTheMainWindowBehindALiveLicenceOnly()
        Try
            TestSetup.Uninstall()
            Assert.That(Start(), [Is].EqualTo(New String() {"無効なライセンスです。"}))

            TestSetup.Install("0")
            Assert.That(Start(), [Is].EqualTo(New String() {"SpeechSupport"}))

            ' Overwrites the stored value with an encrypted date 31 days back, one day past the
            ' 30-day trial that the message names.
            TestSetup.LicenceValue = CryptographyModule.EncryptString(Now.AddDays(-31).ToString(), TestSetup.ENCRYPT_KEY)
            Assert.That(Start(), [Is].EqualTo(New String() {"試用期間(30日)が終了しました。"}))

            TestSetup.Uninstall()
            ' After uninstalling, a product install opens the main window, although the trial
            ' before it had expired.
            TestSetup.Install("1")
            Assert.That(Start(), [Is].EqualTo(New String() {"SpeechSupport"}))
        Finally
            TestSetup.Uninstall()
            TestSetup.Install("0")
        End Try
    End Sub

    Private Shared Function GetLicense() As License
        ' With allowExceptions True, a missing licence throws LicenseException instead of
        ' returning Nothing.
        Return New RegistryLicenseProvider().GetLicense(LicenseManager.CurrentContext, GetType(MainForm), Nothing, True)
    End Function

    ' The installer writes a trial or product licence that the provider reads back, a
    ' trial install keeps an earlier licence, and uninstall removes it.
    <Test()> _
    Public Sub InstallerWritesTheLicenceThatTheProviderReads()
        Try
            TestSetup.Uninstall()
            TestSetup.Install("0")
            Dim trial As TrialRegistryLicense = TryCast(GetLicense(), TrialRegistryLicense)
            Assert.That(trial, [Is].Not.Null)
            ' A trial install is expected to stamp the current time, within a minute.
            Assert.That(trial.InstalledDate, [Is].EqualTo(Now).Within(TimeSpan.FromMinutes(1)))

            TestSetup.Install("1")
            Assert.That(GetLicense(), [Is].InstanceOf(Of RuntimeRegistryLicense)())
            ' A trial install over a product licence keeps the product one.
            TestSetup.Install("0")
            Assert.That(GetLicense(), [Is].InstanceOf(Of RuntimeRegistryLicense)())

            TestSetup.Uninstall()
            Assert.That(Assert.Throws(Of LicenseException)(Sub() GetLicense()).Message, [Is].EqualTo("無効なライセンスです。"))
        Finally
            TestSetup.Uninstall()
            TestSetup.Install("0")
        End Try
    End Sub

    <Test()> _
    Public Sub ADamagedLicenceIsAnAuthenticationError()
        Try
            TestSetup.Install("1")
            ' Cutting the stored value to its first 24 characters damages it. Assert.Throws(Of
            ' Exception) then requires exactly Exception, not LicenseException.
            TestSetup.LicenceValue = TestSetup.LicenceValue.Substring(0, 24)
            Assert.That(Assert.Throws(Of Exception)(Sub() GetLicense()).Message, [Is].EqualTo("ライセンス認証エラー"))
        Finally
            TestSetup.Uninstall()
            TestSetup.Install("0")
        End Try
    End Sub

End Class
