Imports Captcha

' One class, so that xunit runs these one after another: they share Application.OpenForms.
Public Class CaptchaTests
    Implements IDisposable

    Private Shared Function Alerts() As List(Of errorlabel)
        ' Alerts are found as open errorlabel forms in Application.OpenForms.
        Return Application.OpenForms.OfType(Of errorlabel)().ToList()
    End Function

    ' Lets the forms' timers tick until done() holds or the time runs out.
    Private Shared Function PumpUntil(done As Func(Of Boolean), seconds As Double) As Boolean
        Dim stopAt As Date = Date.Now.AddSeconds(seconds)
        ' DoEvents lets pending messages, timer ticks included, run; the 5 ms sleep keeps the loop
        ' from spinning.
        While Not done() AndAlso Date.Now < stopAt
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        End While
        ' Checked once more so a condition met on the last pass still counts.
        Return done()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList takes a snapshot, since closing a form removes it from OpenForms mid-loop; this
        ' keeps leftovers out of the next test's Alerts().Single().
        For Each frm As Form In Application.OpenForms.OfType(Of Form)().ToList()
            frm.Close()
        Next
    End Sub

    <Fact>
    Public Sub AlertsStackByTypeAndCloseThemselves()
        Dim types = {errorlabel.AlertTypeEnum.Info, errorlabel.AlertTypeEnum.Success, errorlabel.AlertTypeEnum.Failed, errorlabel.AlertTypeEnum.Warning}
        Dim shown As New List(Of errorlabel)
        For Each type In types
            Dim alert As New errorlabel
            alert.SetAlert(type.ToString(), type)
            shown.Add(alert)
        Next
        ' Names number the alerts in showing order, from alert1 when none is open.
        Assert.Equal({"alert1", "alert2", "alert3", "alert4"}, shown.Select(Function(a) a.Name))
        For i As Integer = 1 To 3
            ' Each later alert sits above the one before it.
            Assert.True(shown(i).Top < shown(i - 1).Top)
        Next
        Assert.Equal(4, shown.Select(Function(a) a.BackColor).Distinct().Count())

        ' Still open after one second, all gone within ten.
        Assert.False(PumpUntil(Function() Alerts().Count = 0, 1))
        Assert.True(PumpUntil(Function() Alerts().Count = 0, 10))
    End Sub

    Private Shared Function OpenForm1() As Form1
        Dim form As New Form1
        form.Show()
        Return form
    End Function

    Private Shared Function Verify(form As Form1, answer As String) As errorlabel
        form.TextBox1.Text = answer
        form.VerifyButton.PerformClick()
        ' Single fails unless exactly one alert is open.
        Return Alerts().Single()
    End Function

    <Fact>
    Public Sub RightAnswerGivesSuccess()
        Dim form = OpenForm1()
        Dim code = form.Code
        Assert.Equal(Color.FromArgb(42, 171, 160), Verify(form, code).BackColor)
        ' A right answer keeps the code.
        Assert.Equal(code, form.Code)
    End Sub

    <Fact>
    Public Sub AnswerInAnotherCaseGivesFailedAndANewCode()
        Dim form = OpenForm1()
        ' Set directly; only an exact match counts, so the case difference must fail.
        form.Code = "AbCdE1"
        Assert.Equal(Color.FromArgb(255, 121, 70), Verify(form, "abcde1").BackColor)
        Assert.NotEqual("AbCdE1", form.Code)
    End Sub

    <Fact>
    Public Sub EmptyAnswerGivesWarning()
        Dim form = OpenForm1()
        Assert.Equal(Color.FromArgb(255, 179, 2), Verify(form, "").BackColor)
    End Sub

    <Fact>
    Public Sub RefreshDrawsANewCode()
        Dim form = OpenForm1()
        Dim code = form.Code, image = form.PictureBox1.Image
        form.RefreshButton.PerformClick()
        Assert.Matches("^[A-Za-z0-9]{6}$", form.Code)
        ' Two draws match with odds of about one in 34 billion (57^6).
        Assert.NotEqual(code, form.Code)
        ' The bitmap is replaced, not redrawn in place.
        Assert.NotSame(image, form.PictureBox1.Image)
    End Sub
End Class
