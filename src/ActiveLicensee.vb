''' <summary>
''' Records one client holding a license: device, app, uid, and when it last renewed and how long it
''' is licensed. Both the constructor and RenewedUntil stamp LastRenewedUtc with the current UTC
''' time and replace the expiry, so renewal time always moves forward.
''' </summary>
Public Class ActiveLicensee

  Public Sub New()
  End Sub

  Public Sub New(connectionId As String, newLicensedUntilUtc As DateTime?)
    LastRenewedUtc = DateTime.UtcNow
    LicensedUntilUtc = newLicensedUntilUtc
  End Sub

  Friend ConnectionID As String

  Public Property DeviceName As String
  Public Property AppId As String
  Public Property Uid As String
  Public Property LastRenewedUtc As DateTime
  Public Property LicensedUntilUtc As DateTime?

  Public Sub RenewedUntil(newLicensedUntilUtc As DateTime?)
    LastRenewedUtc = DateTime.UtcNow
    LicensedUntilUtc = newLicensedUntilUtc
  End Sub

End Class
