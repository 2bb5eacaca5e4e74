''' <summary>
''' Checks what Form1 shows right after it opens: the occupation classification is selected, grid1
''' lists all four occupation codes with the count in LblSearchResult, and both saved lists are
''' loaded from the Saved rows seeded before the form is shown.
''' </summary>
Public Class StartTests
    <Fact>
    Sub StartListsTheOccupationsAndBothSavedLists()
        WithForm(Sub(form)
                     Assert.True(form.RadioISCO.Checked)
                     Assert.Equal({"221101", "221102", "234101", "612101"}, Codes(form.grid1))
                     Assert.Equal("Тайлбар", form.grid1.Columns(1).HeaderText)
                     Assert.EndsWith(" 4", form.LblSearchResult.Text)
                     Assert.Contains("Alt+M", form.Label2.Text)
                     Assert.Contains("үйл ажиллагааны салбарын", form.Label2.Text)
                     ' A saved code that is not in its classification is not listed.
                     Assert.Equal({"1050"}, Codes(form.GridISIC1))
                     ' Two ISIC rows are seeded but the label reads 1, so the count follows the
                     ' listed rows rather than the table.
                     Assert.EndsWith(" - 1", form.LblGridISIC.Text)
                     Assert.Equal({"2211"}, Codes(form.GridISCO1))
                     Assert.EndsWith(" - 1", form.LblGridISCO.Text)
                 End Sub,
                 "Insert into Saved (iClass, Code) values (1, '1050')",
                 "Insert into Saved (iClass, Code) values (1, '9999')",
                 "Insert into Saved (iClass, Code) values (2, '2211')")
    End Sub
End Class
