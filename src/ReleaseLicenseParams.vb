''' <summary>
''' Holds the product, app, uid and auth token request sent to ReleaseLicense. Unlike
''' RequestLicenseParams, it has no parameterless constructor, so all four values come at
''' construction.
''' </summary>
Public Class ReleaseLicenseParams

  Public Sub New(productId As Integer, appId As String, uid As String, authTokenRequest As String)
    Me.ProductId = productId
    Me.AppId = appId
    Me.Uid = uid
    Me.AuthTokenRequest = authTokenRequest
  End Sub

  Public Property ProductId As Int32
  Public Property AppId As String
  Public Property Uid As String
  Public Property AuthTokenRequest As String

End Class
