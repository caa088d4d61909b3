''' <summary>
''' Builds the HTTP service URL for a licensing server from a host, adding the default port and
''' fixed path.
''' </summary>
Public Class Utilities

  Private Shared _ServerPath As String = "/licensing5"
  Private Shared _ServerTcpPort As Integer = 6993

  Public Shared Function GetServiceAddress(serverAddress As String) As String

    If Not serverAddress.Contains(":") Then
      serverAddress &= String.Format(":{0}", ServerTcpPort.ToString)
    End If

    Return String.Format("http://{0}{1}", serverAddress, ServerPath)

  End Function

  Public Shared ReadOnly Property ServerPath As String
    Get
      Return _ServerPath
    End Get
  End Property

  Public Shared ReadOnly Property ServerTcpPort As Integer
    Get
      Return _ServerTcpPort
    End Get
  End Property

End Class
