Imports System.ComponentModel
Imports Microsoft.Win32

Public Class RegistryLicenseProvider
  Inherits LicenseProvider

  Private Const DECRYPT_KEY As String = "YOUR-ENCRYPTION-KEY"
  Private Const REGISTRY_KEY As String = "SOFTWARE\\SpeechSupport\\"

  ''' <summary>
  ''' Decrypts "lic" and returns RuntimeRegistryLicense for exactly "Product", or
  ''' TrialRegistryLicense for any text that parses as a date. Otherwise it throws LicenseException
  ''' when allowExceptions is True, else returns Nothing.
  ''' </summary>
  Public Overrides Function GetLicense(ByVal context As LicenseContext, ByVal type As Type, ByVal instance As Object, ByVal allowExceptions As Boolean) As License
    Try
      Dim key As RegistryKey = Registry.LocalMachine.OpenSubKey(REGISTRY_KEY)
      ' A missing subkey skips the throw below, so it returns Nothing even when allowExceptions is
      ' True.
      If key IsNot Nothing Then
        Dim encryptedLicenseStr As String = CStr(key.GetValue("lic"))
        If encryptedLicenseStr IsNot Nothing Then
          Dim validationStr As String = CryptographyModule.DecryptString(encryptedLicenseStr, DECRYPT_KEY)

          If String.Compare("Product", validationStr) = 0 Then
            Return New RuntimeRegistryLicense
          Else
            Dim installedDate As DateTime
            If DateTime.TryParse(validationStr, installedDate) Then
              Return New TrialRegistryLicense(installedDate)
            End If
          End If
        End If
        If allowExceptions Then
          Throw New LicenseException(type, instance, "無効なライセンスです。")
        End If
      End If
      Return Nothing
    Catch ex As LicenseException
      ' Rethrown unchanged so the general handler below does not wrap the invalid-license
      ' exception.
      Throw
    Catch ex As Exception
      ' Other failures, such as registry or decryption errors, are wrapped with the original as
      ' InnerException.
      Throw New Exception("ライセンス認証エラー", ex)
    End Try
  End Function

End Class
