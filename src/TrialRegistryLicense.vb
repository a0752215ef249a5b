Imports System.ComponentModel

''' <summary>
''' Trial license that only holds the install time; it makes no expiry check itself.
''' </summary>
Public Class TrialRegistryLicense
  Inherits License

  Private _installedDate As DateTime

  Public ReadOnly Property InstalledDate() As DateTime
    Get
      Return _installedDate
    End Get
  End Property

  ''' <summary>
  ''' The date comes from DateTime.TryParse on Now.ToString output, so fractions of a second are
  ''' lost.
  ''' </summary>
  Public Sub New(ByVal installedDate As DateTime)
    Me._installedDate = installedDate
  End Sub

  Public Overrides ReadOnly Property LicenseKey() As String
    Get
      Return ""
    End Get
  End Property

  Public Overrides Sub Dispose()

  End Sub

End Class
