''' <summary>
''' Checks the switch that hides the saved lists, reached by a click on LblToggle or by hotkey id
''' 200, and the classification switch on hotkey id 100. Hotkey messages go straight to the form's
''' WndProc through Send, so the tests do not depend on any system-wide hotkey registration.
''' </summary>
Public Class ToggleTests
    ' One press hides the saved lists and grows the main area by their height; the next takes it back.
    Private Sub AssertToggles(ByVal form As Form1, ByVal press As Action)
        Dim height As Integer = form.SplitContainer1.Height
        press()
        Assert.False(form.SplitContainer2.Visible)
        ' SplitContainer2's height is read after it is hidden, so the main area must grow by
        ' exactly that height.
        Assert.Equal(height + form.SplitContainer2.Height, form.SplitContainer1.Height)
        Assert.Equal("Бичлэг нээх Alt+S", form.LblToggle.Text)
        press()
        Assert.True(form.SplitContainer2.Visible)
        ' The height must return to the value taken before the first press, so the two changes
        ' must cancel exactly.
        Assert.Equal(height, form.SplitContainer1.Height)
        Assert.Equal("Бичлэг xaaх Alt+S", form.LblToggle.Text)
    End Sub

    <Fact>
    Sub ClickingTheLabelHidesAndShowsTheSavedLists()
        WithForm(Sub(form) AssertToggles(form, Sub() Click(form.LblToggle)))
    End Sub

    <Fact>
    Sub AltSHidesAndShowsTheSavedLists()
        WithForm(Sub(form) AssertToggles(form, Sub() Send(form, Form1.WM_HOTKEY, 200)))
    End Sub

    <Fact>
    Sub AltMSwitchesTheClassificationBothWays()
        WithForm(Sub(form)
                     ' Id 100 flips the classification each time it arrives, so the second message
                     ' brings back the occupation list.
                     Send(form, Form1.WM_HOTKEY, 100)
                     Assert.True(form.RadioISIC.Checked)
                     Assert.Equal({"0111", "0144", "1050", "8510"}, Codes(form.grid1))
                     Assert.Contains("ажил мэргэжлийн", form.Label2.Text)
                     Send(form, Form1.WM_HOTKEY, 100)
                     Assert.True(form.RadioISCO.Checked)
                     Assert.Equal({"221101", "221102", "234101", "612101"}, Codes(form.grid1))
                     Assert.Contains("үйл ажиллагааны салбарын", form.Label2.Text)
                 End Sub)
    End Sub
End Class
