''' <summary>
''' Specify the service contract for the licensing services.
''' </summary>
Public Interface ILicenseServer

  Function GetLicensingServiceVersion() As String

  Function GetLicensingServiceStatus() As LicensingServiceStatusResponse

  ''' <summary>
  ''' Status of one installed license, looked up by product and app.
  ''' </summary>
  Function GetLicensingServiceLicenseStatus(productId As Integer, appId As String) As LicenseStatusResponse

  ''' <summary>
  ''' Returns the current license holders for one product as ActiveLicensee records.
  ''' </summary>
  Function GetLicensees(productId As Integer) As List(Of ActiveLicensee)

  Function RequestLicense(params As RequestLicenseParams) As RequestLicenseResponse

  ''' <summary>
  ''' Takes the same parameters and returns the same response type as RequestLicense.
  ''' </summary>
  Function RefreshLicense(params As RequestLicenseParams) As RequestLicenseResponse

  ''' <summary>
  ''' Its response type derives from RequestLicenseResponse, so callers can read both through one
  ''' shape.
  ''' </summary>
  Function ReleaseLicense(params As ReleaseLicenseParams) As ReleaseLicenseResponse

End Interface
