Imports GaldeLio.LicensingCore5
Imports Xunit

Public Class LicensingTests

  <Fact>
  Public Sub ServiceAddressAddsDefaultPortOnlyWhenNoneIsGiven()
    ' A bare host gets port 6993 and the licensing5 path, while an explicit port such as 8080 is
    ' kept.
    Assert.Equal("http://licserver:6993/licensing5", Utilities.GetServiceAddress("licserver"))
    Assert.Equal("http://licserver:8080/licensing5", Utilities.GetServiceAddress("licserver:8080"))
  End Sub

  <Fact>
  Public Sub RequestTokenIsReadBackOnlyWithTheSameKey()
    Dim params As New RequestLicenseParams(1, "app", "uid", New Simple3Des("secret").EncryptData("hello"))

    Assert.NotEqual("hello", params.AuthTokenRequest)
    Assert.Equal("hello", New Simple3Des("secret").DecryptData(params.AuthTokenRequest))
    ' A wrong key may throw CryptographicException, which is swallowed so this stays Nothing;
    ' either way the result must differ from the plaintext.
    Dim readWithOtherKey As String = Nothing
    Try
      readWithOtherKey = New Simple3Des("other").DecryptData(params.AuthTokenRequest)
    Catch ex As Security.Cryptography.CryptographicException
    End Try
    Assert.NotEqual("hello", readWithOtherKey)
  End Sub

  <Fact>
  Public Sub RenewedUntilSetsExpiryAndRenewalTime()
    Dim licensee As New ActiveLicensee With {.LastRenewedUtc = DateTime.UtcNow.AddHours(-1)}
    Dim until As DateTime = DateTime.UtcNow.AddDays(1)
    ' Captured before the call so the new renewal time can be checked to lie between this moment
    ' and now, replacing the hour-old value.
    Dim before As DateTime = DateTime.UtcNow

    licensee.RenewedUntil(until)

    Assert.Equal(until, licensee.LicensedUntilUtc.Value)
    Assert.InRange(licensee.LastRenewedUtc, before, DateTime.UtcNow)
  End Sub

End Class
