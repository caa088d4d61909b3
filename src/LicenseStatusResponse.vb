Public Class LicenseStatusResponse

  Public Sub New()
  End Sub

  Public Sub New(thisProductId As Int32, thisProductName As String)
    ProductID = thisProductId
    ProductName = thisProductName
  End Sub

  Public Property ProductID As Int32
  Public Property ProductName As String

  ''' <summary>
  ''' True if at least one valid license is loaded. 
  ''' </summary>
  Public Property IsLicensed As Boolean

  ''' <summary>
  ''' UTC time that the currently-loaded licenses expire.
  ''' </summary>
  ''' <remarks>Will be "infinite" if we only have perpetual licenses.</remarks>
  Public Property LicensedUntilUtc As DateTime
  Public Property LastHousekeepingRunUtc As DateTime?

  Public Property TotalNumberLicenses As Int32
  Public Property NumberLicensesInUse As Int32

End Class
