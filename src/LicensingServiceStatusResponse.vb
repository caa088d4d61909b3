''' <summary>
''' Carries the server version and the installed license statuses. The list starts empty rather than
''' Nothing.
''' </summary>
Public Class LicensingServiceStatusResponse

  Public Property ServerVersion As String
  Public Property InstalledLicenses As New List(Of LicenseStatusResponse)

End Class
