''' <summary>
''' Generates a random six-character code, paints it with noise lines onto PictureBox1, and checks
''' the text typed in TextBox1 against it. Loading the form and the refresh button both call
''' NewCaptcha, which replaces Code and the image together. The verify button compares the text with
''' Code and raises an errorlabel alert of a matching type. Code is Friend, and the tests read and
''' overwrite it.
''' </summary>
Public Class Form1
    Private Const Chars As String = "ABCDEFGHJKLMNPQRSTUVWXYZabcdefghijkmnopqrstuvwxyz23456789"
    ''' <summary>
    ''' One Random for the form's life, shared by the code characters and the noise line endpoints.
    ''' </summary>
    Private ReadOnly rnd As New Random
    Friend Code As String

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NewCaptcha()
    End Sub

    ' Draws a new six-character code, with a few noise lines across it, into PictureBox1.
    Private Sub NewCaptcha()
        Code = ""
        For i As Integer = 1 To 6
            Code &= Chars(rnd.Next(Chars.Length))
        Next
        Dim bmp As New Bitmap(PictureBox1.Width, PictureBox1.Height)
        Using g As Graphics = Graphics.FromImage(bmp), f As New Font("Segoe UI", 22, FontStyle.Bold Or FontStyle.Italic)
            g.Clear(Color.WhiteSmoke)
            g.DrawString(Code, f, Brushes.DarkSlateBlue, 12, 6)
            For i As Integer = 1 To 6
                g.DrawLine(Pens.Gray, rnd.Next(bmp.Width), rnd.Next(bmp.Height), rnd.Next(bmp.Width), rnd.Next(bmp.Height))
            Next
        End Using
        ' The previous bitmap is disposed before the swap; ?. covers the first call, when no image
        ' exists yet.
        PictureBox1.Image?.Dispose()
        PictureBox1.Image = bmp
    End Sub

    Private Sub RefreshButton_Click(sender As Object, e As EventArgs) Handles RefreshButton.Click
        NewCaptcha()
    End Sub

    Private Sub VerifyButton_Click(sender As Object, e As EventArgs) Handles VerifyButton.Click
        If TextBox1.Text = "" Then
            Call New errorlabel().SetAlert("Please enter the code shown.", errorlabel.AlertTypeEnum.Warning)
        ElseIf TextBox1.Text = Code Then
            Call New errorlabel().SetAlert("Correct, the captcha is verified.", errorlabel.AlertTypeEnum.Success)
        Else
            Call New errorlabel().SetAlert("Wrong code, try the new one.", errorlabel.AlertTypeEnum.Failed)
            ' Only a wrong answer replaces the code and picture; an empty answer keeps them.
            NewCaptcha()
        End If
    End Sub
End Class
