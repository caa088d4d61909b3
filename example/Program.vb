Imports GaldeLio.LicensingCore5

Module Program

  Sub Main(args As String())
    ' With fewer than the server, key and text arguments, only the usage line is printed.
    If args.Length < 3 Then
      Console.WriteLine("usage: dotnet run --project example -- SERVER[:PORT] KEY TEXT")
      Return
    End If

    Console.WriteLine(Utilities.GetServiceAddress(args(0)))
    ' Encrypts the text with the given key and uses the ciphertext as the request's auth token,
    ' which a fresh instance with the same key then decrypts back.
    Dim params As New RequestLicenseParams(1, "example", "example", New Simple3Des(args(1)).EncryptData(args(2)))
    Console.WriteLine(params.AuthTokenRequest)
    Console.WriteLine(New Simple3Des(args(1)).DecryptData(params.AuthTokenRequest))
  End Sub

End Module
