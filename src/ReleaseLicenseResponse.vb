''' <summary>
''' Reuses the shape of RequestLicenseResponse, passing either no arguments or a result code to its
''' constructors.
''' </summary>
Public Class ReleaseLicenseResponse
  Inherits RequestLicenseResponse

  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(resultCode As ResultEnum)
    MyBase.New(resultCode)
  End Sub

End Class
