''' <summary>
''' Checks the search box and the filters around it: typed text narrows grid1 by code prefix or
''' description, CheckBox1 widens matching to the notes, the radio buttons switch between the two
''' classifications, and LblSearchResult ends with the row count. Text is sent one WM_CHAR at a time
''' through Type, so each character passes through the same key handling as real typing.
''' </summary>
Public Class SearchTests
    <Fact>
    Sub TypingFiltersByCodePrefixAndDescriptionInBothClassifications()
        WithForm(Sub(form)
                     ' Only the 2211 codes begin with 22; 234101 and 612101 drop out, so the count
                     ' label ends with 2.
                     Type(form, "22")
                     Assert.Equal({"221101", "221102"}, Codes(form.grid1))
                     Assert.EndsWith(" 2", form.LblSearchResult.Text)
                     form.TextBox1.Clear()
                     Type(form, "мал")
                     Assert.Equal({"612101"}, Codes(form.grid1))
                     form.TextBox1.Clear()
                     form.RadioISIC.Checked = True
                     Type(form, "01")
                     Assert.Equal({"0111", "0144"}, Codes(form.grid1))
                     form.TextBox1.Clear()
                     ' The upper-case СҮҮ must still find 1050, so matching is expected to ignore
                     ' case in Cyrillic as well.
                     Type(form, "СҮҮ")
                     Assert.Equal({"1050"}, Codes(form.grid1))
                     Assert.EndsWith(" 1", form.LblSearchResult.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub NumericEntryIsCappedAtFourCharacters()
        WithForm(Sub(form)
                     ' The fifth digit is refused, leaving 2211, the same length as the ISIC codes
                     ' listed.
                     Type(form, "22110")
                     Assert.Equal("2211", form.TextBox1.Text)
                     form.TextBox1.Clear()
                     Type(form, "эмч")
                     ' Once letters are typed the limit must rise to 255, so the four-character
                     ' cap holds only for numeric entry.
                     Assert.Equal(255, form.TextBox1.MaxLength)
                 End Sub)
    End Sub

    <Fact>
    Sub NoMatchEmptiesTheListAndKeepsTheTreeAndNotes()
        WithForm(Sub(form)
                     Type(form, "мал")
                     Dim tree As String = form.TreeView1.Nodes(0).Nodes(0).Nodes(0).Nodes(0).Text
                     Dim notes As String = form.RichTextBox1.Text
                     Assert.StartsWith("6121. ", tree)
                     ' Type appends without clearing, so the search text becomes малы, which
                     ' matches no row; the tree and notes must keep what the мал match put there.
                     Type(form, "ы")
                     Assert.Equal(0, form.grid1.RowCount)
                     Assert.EndsWith(" 0", form.LblSearchResult.Text)
                     Assert.Equal(tree, form.TreeView1.Nodes(0).Nodes(0).Nodes(0).Nodes(0).Text)
                     Assert.Equal(notes, form.RichTextBox1.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub NotesCheckboxAlsoMatchesTheNotes()
        WithForm(Sub(form)
                     Type(form, "оношл")
                     Assert.Equal(0, form.grid1.RowCount)
                     ' Ticking the box alone must redo the search with the same text, now matching
                     ' оношл in the notes of both 2211 codes.
                     form.CheckBox1.Checked = True
                     Assert.Equal({"221101", "221102"}, Codes(form.grid1))
                     form.TextBox1.Clear()
                     form.RadioISIC.Checked = True
                     ' айраг occurs in the notes of 1050, as the notes asserted in SavedTests
                     ' show, and CheckBox1 is still ticked after the switch.
                     Type(form, "айраг")
                     Assert.Equal({"1050"}, Codes(form.grid1))
                     form.CheckBox1.Checked = False
                     Assert.Equal(0, form.grid1.RowCount)
                 End Sub)
    End Sub

    <Fact>
    Sub SwitchingListsEveryCodeOfTheOtherClassification()
        WithForm(Sub(form)
                     form.RadioISIC.Checked = True
                     ' With an empty search box the switch lists all four ISIC codes, and Label2's
                     ' text changes with the classification.
                     Assert.Equal({"0111", "0144", "1050", "8510"}, Codes(form.grid1))
                     Assert.Contains("ажил мэргэжлийн", form.Label2.Text)
                     form.RadioISCO.Checked = True
                     Assert.Equal({"221101", "221102", "234101", "612101"}, Codes(form.grid1))
                     Assert.Contains("үйл ажиллагааны салбарын", form.Label2.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub ArialMonKeysBecomeCyrillicAsTheyAreTyped()
        WithForm(Sub(form)
                     ' Eight code points below 256 are typed and each must be replaced, in order,
                     ' by the Cyrillic letter at the same place in the expected text, while the
                     ' Latin b passes through unchanged.
                     Type(form, ChrW(192) & ChrW(255) & ChrW(168) & ChrW(170) & ChrW(175) & ChrW(184) & ChrW(186) & ChrW(191) & "b")
                     Assert.Equal("АяЁӨҮёөүb", form.TextBox1.Text)
                 End Sub)
    End Sub
End Class
