' Stand-in for the third-party TKMP mail library, which no package registry serves.
' It holds only what the program calls: a POP3 logon (USER/PASS) used for POP-before-SMTP.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text

Namespace TKMP.Net

    ''' <summary>User name and password for a plain POP3 USER/PASS logon.</summary>
    Public Class BasicPopLogon
        Public ReadOnly UserName As String
        Public ReadOnly Password As String

        Public Sub New(ByVal user As String, ByVal password As String)
            UserName = user
            Me.Password = password
        End Sub
    End Class

    ''' <summary>A POP3 session: Connect logs on, Close logs off.</summary>
    Public Class PopClient
        Private ReadOnly logon As BasicPopLogon
        Private ReadOnly address As IPAddress
        Private ReadOnly port As Integer
        Private client As TcpClient
        Private reader As StreamReader
        Private writer As StreamWriter

        Public Sub New(ByVal logon As BasicPopLogon, ByVal address As IPAddress, ByVal port As Integer)
            Me.logon = logon
            Me.address = address
            Me.port = port
        End Sub

        ''' <summary>Opens the connection and logs on; True only when the server accepts USER and PASS.</summary>
        Public Function Connect() As Boolean
            client = New TcpClient(address.AddressFamily)
            client.Connect(address, port)
            Dim stream As NetworkStream = client.GetStream()
            reader = New StreamReader(stream, Encoding.ASCII)
            writer = New StreamWriter(stream, Encoding.ASCII) With {.NewLine = vbCrLf, .AutoFlush = True}
            Return IsOk(reader.ReadLine()) AndAlso Command("USER " & logon.UserName) AndAlso Command("PASS " & logon.Password)
        End Function

        ''' <summary>Sends QUIT when connected and closes the connection.</summary>
        Public Sub Close()
            If client Is Nothing Then Exit Sub
            If client.Connected Then Command("QUIT")
            client.Close()
            client = Nothing
        End Sub

        Private Function Command(ByVal line As String) As Boolean
            writer.WriteLine(line)
            Return IsOk(reader.ReadLine())
        End Function

        Private Shared Function IsOk(ByVal reply As String) As Boolean
            Return reply IsNot Nothing AndAlso reply.StartsWith("+OK")
        End Function
    End Class

End Namespace
