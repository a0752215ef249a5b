Imports System.ComponentModel

''' <summary>
''' Full product license returned when the decrypted value is exactly "Product"; its key is empty.
''' </summary>
Public Class RuntimeRegistryLicense
  Inherits License

  Public Overrides ReadOnly Property LicenseKey() As String
    Get
      Return ""
    End Get
  End Property

  Public Overrides Sub Dispose()

  End Sub

End Class
