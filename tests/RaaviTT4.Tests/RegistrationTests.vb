''' <summary>
''' Checks the reminder screen and code entry through two registry values: FirstRun under TrialKey
''' sets the trial, and RegCode under RegistrationKey holds the code entered. Each test sets or
''' deletes them before StartProgram, so frmNag's Load sees the case under test.
''' </summary>
Public Class RegistrationTests

    <Fact>
    Public Sub FirstRunShowsComputerIdAndStartsTheTrial()
        ' No FirstRun value is a first run: the trial starts, Button3 is enabled and FirstRun gets
        ' written.
        DeleteValue(TrialKey, "FirstRun")
        Dim nag = StartProgram()
        Assert.Matches("^[0-9]+$", nag.TextBox7.Text)
        Assert.True(nag.Button3.Enabled)
        Assert.NotNull(Registry.GetValue(TrialKey, "FirstRun", Nothing))
        nag.Button3.PerformClick()
        Assert.False(nag.Visible)
        Assert.True(Shown(Of RaaviTT4.login)().Visible)
    End Sub

    <Fact>
    Public Sub TrialOverTurnsContinueOff()
        ' Seven days back lies past the 5-day trial, so Button3 stays disabled.
        Registry.SetValue(TrialKey, "FirstRun", Now.AddDays(-7))
        Dim nag = StartProgram()
        Assert.False(nag.Button3.Enabled)
    End Sub

    <Fact>
    Public Sub WrongCodeIsStoredButDoesNotRegister()
        Registry.SetValue(TrialKey, "FirstRun", Now.AddDays(-7))
        Dim nag = StartProgram()
        nag.Button1.PerformClick()
        Dim reg = Shown(Of RaaviTT4.frmRegCode)()
        ' frmRegCode must show the same computer ID as the reminder.
        Assert.Equal(nag.TextBox7.Text, reg.TextBox1.Text)
        reg.TextBox2.Text = "1234-ABCD-5678"
        reg.Button1.PerformClick()
        ' The code is stored even though the check that follows rejects it.
        Assert.Equal("1234-ABCD-5678", Registry.GetValue(RegistrationKey, "RegCode", Nothing))
        Assert.Contains("not valid", reg.Label3.Text)
        Assert.False(RaaviTT4.IsRegistered())
        Assert.False(nag.Button3.Enabled)
    End Sub

    <Fact>
    Public Sub EmptyCodeIsRefusedAndNotStored()
        DeleteValue(RegistrationKey, "RegCode")
        StartProgram().Button1.PerformClick()
        Dim reg = Shown(Of RaaviTT4.frmRegCode)()
        reg.TextBox2.Text = "  "
        reg.Button1.PerformClick()
        Assert.Contains("enter the registration code", reg.Label3.Text)
        ' A blank code is refused before anything is written, so the deleted value stays absent.
        Assert.Null(Registry.GetValue(RegistrationKey, "RegCode", Nothing))
    End Sub

    <Fact>
    Public Sub PictureScreensOpenAndComeBack()
        Dim nag = StartProgram()
        nag.Button2.PerformClick()
        ' Each picture screen hides the reminder while open; closing it shows the reminder again.
        Assert.False(nag.Visible)
        Shown(Of RaaviTT4.howtoReg)().Close()
        Assert.True(nag.Visible)
        nag.Button4.PerformClick()
        Assert.False(nag.Visible)
        Shown(Of RaaviTT4.keyboard_image)().Close()
        Assert.True(nag.Visible)
    End Sub

End Class
