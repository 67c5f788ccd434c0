Imports System.Net

''' <summary>
''' "MyQSL GET": lists the cards in the FTP upload folder and downloads them into MyQSL.
''' </summary>
Public Class Form2

    ''' <summary>
    ''' The window's position comes from Form1's text boxes, which FormClosing fills. A non-numeric
    ''' text throws on the implicit conversion, so the error box shows and the folder is not listed.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Left = Form1.TextBox119.Text
            Me.Top = Form1.TextBox35.Text
            TextBox2.Text = Application.StartupPath & "\MyQSL"
            ' The credential is kept on Form1, so Button1_MouseClick downloads with the same
            ' logon.
            Form1.ftpCredential = New NetworkCredential(Form1.FtpUserName, Form1.FtpPassword)
            ' Each ListDirectoryDetails line ends in the file name; folders are left out.
            For Each line As String In Form1.GetFtpDirectoryList(Form1.FtpUrl & Form1.FtpDir)
                ' Splitting into at most 9 pieces keeps a name with spaces whole in the last
                ' piece: "-rw-r--r-- 1 u g 1234 Mar 15 12:34 my card.bmp" gives 9 pieces, the last
                ' being "my card.bmp".
                Dim parts() As String = line.Split(New Char() {" "c}, 9, StringSplitOptions.RemoveEmptyEntries)
                ' A leading "d" marks a folder in a Unix listing, and "<DIR>" marks one in a
                ' Windows listing.
                If Not line.StartsWith("d") And Not line.Contains("<DIR>") Then ListBox1.Items.Add(parts(parts.Length - 1))
            Next
        Catch ex As Exception
            MessageBox.Show("Error:Form2_Load" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Files are downloaded one after another. The first failed download ends the loop, and the OK
    ''' count is not shown.
    ''' </summary>
    Private Sub Button1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseClick
        Try
            Using client As New WebClient
                client.Credentials = Form1.ftpCredential
                For Each name As String In ListBox1.Items
                    client.DownloadFile(Form1.FtpUrl & Form1.FtpDir & name, TextBox2.Text & "\" & name)
                Next
            End Using
            MessageBox.Show(ListBox1.Items.Count & " MyQSL GET  OK")
        Catch ex As Exception
            MessageBox.Show("Error:Button1.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    Private Sub Form2_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form1.TextBox119.Text = Me.Left
        Form1.TextBox35.Text = Me.Top
    End Sub
End Class
