Imports System.Drawing.Printing

''' <summary>
''' "QSL CH / Print": shows the card with the two mail texts and prints it on a postcard.
''' Form1.TextBox222 says where the card comes from: "QSLp_Paste" (the composed card) or
''' "List1_Click" (a sent card).
''' </summary>
Public Class Form3

    Private Sub Form3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = Form1.TextBox175.Text
        Me.Top = Form1.TextBox176.Text
    End Sub

    ''' <summary>
    ''' Each Show(), also on an open Form3, takes a copy of the card while the caller still holds it:
    ''' for "QSLp_Paste" the composed card in Form1.PictureBox1 (the copy the caller puts on the
    ''' clipboard), for "List1_Click" the sent card in Form1.PictureBox46. (Not in SetVisibleCore:
    ''' Mono calls that only when Visible changes, not on Show() of an open form.)
    ''' </summary>
    Public Shadows Sub Show()
        Try
            If Form1.TextBox222.Text = "QSLp_Paste" Then PictureBox1.Image = New Bitmap(Form1.PictureBox1.Image)
            If Form1.TextBox222.Text = "List1_Click" Then PictureBox1.Image = New Bitmap(Form1.PictureBox46.Image)
        Catch ex As Exception
            MessageBox.Show("Error:Form3.Show" & vbCrLf & "Error:" & ex.Message)
        End Try
        MyBase.Show()
    End Sub

    Private Sub Button1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Button1.MouseClick
        Try
            If PictureBox1.Image Is Nothing Then Exit Sub
            ' Hagaki, 100 x 148 mm, in hundredths of an inch.
            PrintDocument1.DefaultPageSettings.PaperSize = New PaperSize("Hagaki", 394, 583)
            PrintDocument1.DefaultPageSettings.Landscape = PictureBox1.Image.Width > PictureBox1.Image.Height
            PrintDocument1.Print()
        Catch ex As Exception
            MessageBox.Show("Error:Button1.MouseClick" & vbCrLf & "Error:" & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the card over the postcard, Form3_Hagaki_W (TextBox125) and Form3_Hagaki_H
    ''' (TextBox130) millimetres in from the left and the top edge, and as far in from the others.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim W As Single = Form1.TextBox125.Text
        Dim H As Single = Form1.TextBox130.Text
        Dim paperW As Single = If(e.PageSettings.Landscape, 148, 100)
        Dim paperH As Single = If(e.PageSettings.Landscape, 100, 148)
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        e.Graphics.DrawImage(PictureBox1.Image, W, H, paperW - 2 * W, paperH - 2 * H)
    End Sub

    Private Sub Form3_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Form1.TextBox175.Text = Me.Left
        Form1.TextBox176.Text = Me.Top
    End Sub
End Class
