Imports Microsoft.Win32

''' <summary>
''' Installer run by the setup tooling because of RunInstaller(True); it writes the encrypted "lic"
''' value under HKEY_LOCAL_MACHINE that RegistryLicenseProvider later reads back.
''' </summary>
<System.ComponentModel.RunInstaller(True)> Public Class CustomInstaller
	Inherits System.Configuration.Install.Installer

#Region " Class level constants  "

    ''' <summary>
    ''' Must equal DECRYPT_KEY in RegistryLicenseProvider, or values written here cannot be read
    ''' back as a license.
    ''' </summary>
    Private Const ENCRYPT_KEY As String = "YOUR-ENCRYPTION-KEY"
    ''' <summary>
    ''' Must match REGISTRY_KEY in RegistryLicenseProvider exactly, because both sides open the key
    ''' by this path.
    ''' </summary>
    Private Const REGISTRY_KEY As String = "SOFTWARE\\SpeechSupport\\"

#End Region

    Public Sub New()
        MyBase.New()

        'この呼び出しは、コンポーネント デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The "type" parameter decides the license. Any value other than "0", including a missing
    ''' parameter (Nothing compares as an empty string), takes the product branch.
    ''' </summary>
    Public Overrides Sub Install(ByVal stateSaver As System.Collections.IDictionary)
        ' インストール処理を行います。
        MyBase.Install(stateSaver)

        ' コマンドラインオプションからタイプを指定します。
        Dim cmdOpt As String = Me.Context.Parameters("type")

        ' タイプに応じてインストール処理を行います。
        ' 0の場合試用版として登録してレジストリにデータを追加します。
        ' その他は製品版として登録してレジストリにデータを追加します。
        If cmdOpt = "0" Then
            AddTrialRegistry()
        Else
            AddProductRegistry()
        End If

    End Sub

    ''' <summary>
    ''' CreateSubKey opens the key, or creates it if absent, so key is normally non-null. Only the
    ''' "lic" value is removed and the subkey itself stays.
    ''' </summary>
    Public Overrides Sub Uninstall(ByVal savedState As IDictionary)

        ' アンインストール処理を行います。
        MyBase.Uninstall(savedState)

        ' アンインストール時にレジストリにあるデータを削除します。
        Dim key As RegistryKey = Registry.LocalMachine.CreateSubKey(REGISTRY_KEY)
        If Not key Is Nothing Then
            ' Passing False makes a missing "lic" value a no-op instead of an exception.
            key.DeleteValue("lic", False)
        End If
    End Sub

    ''' <summary>
    ''' Overwrites any existing "lic" value unconditionally, so a product install replaces an
    ''' earlier trial date.
    ''' </summary>
    Private Sub AddProductRegistry()
        ' ライセンス情報をレジストリに追加します。
        ' "lic"の値は暗号化されています。
        ' レジストリのLocalMachine/SOFTWARE/SpeechSupport/licに
        ' 暗号化済みの文字列"Product"を追加します。
        Dim key As RegistryKey = Registry.LocalMachine.CreateSubKey(REGISTRY_KEY)
        ' The provider compares the decrypted text with "Product" exactly, so the two literals
        ' must stay identical.
        Dim encryptedString As String = CryptographyModule.EncryptString("Product", ENCRYPT_KEY)
        key.SetValue("lic", encryptedString)
    End Sub

    ''' <summary>
    ''' Writes the start date only when no "lic" value exists, so reinstalling the trial keeps the
    ''' original date and never replaces a product license.
    ''' </summary>
    Private Sub AddTrialRegistry()
        ' ライセンス情報をレジストリに追加します。
        ' "lic"の値は暗号化されています。
        ' レジストリのLocalMachine/SOFTWARE/SpeechSupport/licに
        ' 暗号化した現在の日付を追加します。
        If Registry.LocalMachine.OpenSubKey(REGISTRY_KEY) Is Nothing Then
            Dim key As RegistryKey = Registry.LocalMachine.CreateSubKey(REGISTRY_KEY)
            ' Now.ToString uses the current culture's format, and the provider parses it with
            ' DateTime.TryParse under its own current culture, so both must use compatible culture
            ' settings.
            Dim encryptedString As String = CryptographyModule.EncryptString(Now.ToString, ENCRYPT_KEY)
            key.SetValue("lic", encryptedString)
        Else
            ' Covers a key left behind by Uninstall, which deletes only the value.
            If Registry.LocalMachine.OpenSubKey(REGISTRY_KEY).GetValue("lic") Is Nothing Then
                Dim key As RegistryKey = Registry.LocalMachine.CreateSubKey(REGISTRY_KEY)
                Dim encryptedString As String = CryptographyModule.EncryptString(Now.ToString, ENCRYPT_KEY)
                key.SetValue("lic", encryptedString)
            End If
        End If
    End Sub

	'Installer overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Required by the Component Designer
	Private components As System.ComponentModel.IContainer

    ' メモ: 以下のプロシージャは Component Designer で必要です。
	' Component Designer を使用して変更できます。  
	' コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		components = New System.ComponentModel.Container
	End Sub

End Class
