Public Class RequestLicenseResponse

  Public Sub New()
  End Sub

  Public Sub New(resultCode As ResultEnum)
    Result = resultCode
  End Sub

  Public Result As ResultEnum
  Public Reason As String
  Public AuthenticationData As String

  ''' <summary>
  ''' If populated and set in the future, the calling application 
  ''' may revalidate, by calling RefreshLicense, on a timer between
  ''' now and the validation time. 
  ''' </summary>
  Public Property ExpiryDateUtc As DateTime?
  Public Property AuthTokenResponse As String

  Public Enum ResultEnum
    FailedNoLicense = 0
    FailedInvalidUid = 1
    MaxLicenseCountReached = 2
    Success = 3
  End Enum

End Class
