' Shows a colored pop-up alert stacked above the bottom-right corner of the primary screen's
' working area, then animates it on a timer. SetAlert claims a free slot name, styles the form by
' alert type, shows it fully transparent and starts the timer. Each tick then advances through
' Action: fade in while sliding left, pause, then fade out and close.
Imports System.Windows.Forms

Public Class errorlabel
    ''' <summary>
    ''' x holds the slide target used by the timer, and y holds the row chosen for this alert.
    ''' </summary>
    Private x, y As Integer
    Public Enum ActionEnum
        Start
        Wait
        Close
    End Enum
    ''' <summary>
    ''' Every new instance starts in the fade-in phase, and Timer1_Tick only ever moves it forward.
    ''' </summary>
    Private Action As ActionEnum = ActionEnum.Start
    Private Sub errorlabel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Public Enum AlertTypeEnum
        Info
        Success
        Failed
        Warning
    End Enum
    Public Sub SetAlert(ByVal msg As String, type As AlertTypeEnum)
        Me.Opacity = 0
        Me.StartPosition = FormStartPosition.Manual
        Dim alertName As String
        Dim i As Int32 = 1
        ' Slots alert1 to alert10 are tried in order, and the first name not in
        ' Application.OpenForms is taken, so alerts stack upward. If all ten are open, Name and
        ' Location stay unchanged.
        Do
            alertName = "alert" + i.ToString()
            Dim frm As errorlabel = CType(Application.OpenForms(alertName), errorlabel)
            If frm Is Nothing Then
                Me.Name = alertName
                x = Screen.PrimaryScreen.WorkingArea.Width - Me.Width + 15
                ' For example, with a working-area height of 1040 and a form height of 75, slot 2
                ' gives y = 1040 - 150 - 10 = 880.
                y = Screen.PrimaryScreen.WorkingArea.Height - Me.Height * i - 5 * i
                Me.Location = New Point(x, y)
                Exit Do
            End If
            i = i + 1
        Loop While (i <= 10)
        ' The start position is 15 pixels past the right edge, and the target is 5 pixels inside
        ' it. The timer slides the form left one pixel per tick across those 20 pixels.
        x = Screen.PrimaryScreen.WorkingArea.Width - Me.Width - 5
        Select Case type
            Case AlertTypeEnum.Info
                Me.PictureBox1.Image = My.Resources.Info_28px
                Me.BackColor = Color.FromArgb(71, 169, 248)
                Me.Panel1.BackColor = Color.FromArgb(50, 0, 0, 0)
                Me.Label1.ForeColor = Color.White
            Case AlertTypeEnum.Success
                Me.PictureBox1.Image = My.Resources.Checkmark_28px
                Me.BackColor = Color.FromArgb(42, 171, 160)
                Me.Panel1.BackColor = Color.FromArgb(50, 0, 0, 0)
                Me.Label1.ForeColor = Color.White
            Case AlertTypeEnum.Failed
                Me.PictureBox1.Image = My.Resources.Error_28px
                Me.BackColor = Color.FromArgb(255, 121, 70)
                Me.Panel1.BackColor = Color.FromArgb(50, 0, 0, 0)
                Me.Label1.ForeColor = Color.White
            Case AlertTypeEnum.Warning
                Me.PictureBox1.Image = My.Resources.Warning_28px
                Me.BackColor = Color.FromArgb(255, 179, 2)
                Me.Panel1.BackColor = Color.FromArgb(50, 0, 0, 0)
                Me.Label1.ForeColor = Color.White
        End Select
        Me.Label1.Text = msg
        Me.Show()
        Timer1.Interval = 1
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Select Case (Action)
            Case ActionEnum.Start
                Timer1.Interval = 1
                Me.Opacity += 0.1
                ' The state moves to Wait only once the slide has finished and the opacity has
                ' reached 1.
                If (x < Me.Location.X) Then
                    Me.Left = Me.Left - 1
                Else
                    If (Me.Opacity = 1) Then
                        Action = ActionEnum.Wait
                    End If
                End If
            Case ActionEnum.Wait
                ' The longer interval makes the next tick, which starts closing, arrive three
                ' seconds later.
                Timer1.Interval = 3000
                Action = ActionEnum.Close
            Case ActionEnum.Close
                Timer1.Interval = 1
                Me.Opacity -= 0.1
                ' While fading out, the form drifts left 3 pixels per tick and closes once it is
                ' invisible.
                Me.Left = Me.Left - 3
                If (Me.Opacity = 0) Then
                    Me.Close()
                End If
        End Select
    End Sub
End Class
