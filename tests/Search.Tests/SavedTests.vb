''' <summary>
''' Drives Form1 through WithForm to check the saved-code lists: selecting a grid row fills the
''' four-level tree and the notes box, Save adds the row's four-character code to the list of the
''' active classification, and the delete buttons remove the selected saved code. Seed rows go into
''' the Saved table before the form is shown, with iClass 1 feeding GridISIC1 and iClass 2 feeding
''' GridISCO1.
''' </summary>
Public Class SavedTests
    <Fact>
    Sub SelectingARowShowsItsFourLevelsAndNotes()
        WithForm(Sub(form)
                     ' Setting CurrentCell is how a row is selected here; row 3 of the start list
                     ' is 612101, and the tree's deepest node must show 6121, its first four
                     ' characters.
                     form.grid1.CurrentCell = form.grid1.Rows(3).Cells(0)
                     ' Nodes(0) is the top level and each further Nodes(0) goes one level down, so
                     ' unit is the fourth-level node and its parents are the three levels above
                     ' it.
                     Dim unit As TreeNode = form.TreeView1.Nodes(0).Nodes(0).Nodes(0).Nodes(0)
                     Assert.StartsWith("6. Хөдөө аж ахуй", form.TreeView1.Nodes(0).Text)
                     Assert.StartsWith("61. Зах зээлд", unit.Parent.Parent.Text)
                     Assert.Equal("612. Мал аж ахуй эрхлэгч", unit.Parent.Text)
                     Assert.StartsWith("6121. Мал, сүүний аж ахуй эрхлэгч", unit.Text)
                     Assert.StartsWith("6121. Мал, сүүний аж ахуй эрхлэгч", form.RichTextBox1.Text)
                     Assert.EndsWith("тэмээ маллаж, сүү, мах, ноолуур бэлтгэнэ.", form.RichTextBox1.Text)
                     form.RadioISIC.Checked = True
                     ' unit still refers to the node taken before the switch, so the asserts below
                     ' pass only while the tree relabels its existing nodes rather than replacing
                     ' them; row 2 of the ISIC list is 1050.
                     form.grid1.CurrentCell = form.grid1.Rows(2).Cells(0)
                     Assert.Equal("C. Боловсруулах үйлдвэрлэл", form.TreeView1.Nodes(0).Text)
                     Assert.Equal("10. Хүнсний бүтээгдэхүүн үйлдвэрлэх", unit.Parent.Parent.Text)
                     Assert.Equal("105. Сүүн бүтээгдэхүүн үйлдвэрлэх", unit.Parent.Text)
                     Assert.StartsWith("1050. Сүүн бүтээгдэхүүн үйлдвэрлэх", unit.Text)
                     ' These ISIC notes are compared whole, unlike the occupation notes above, so
                     ' nothing may be placed before or after the text.
                     Assert.Equal("Шингэн сүү, тараг, бяслаг, айраг үйлдвэрлэх үйл ажиллагаа орно.", form.RichTextBox1.Text)
                 End Sub)
    End Sub

    <Fact>
    Sub SavingKeepsOneRowPerCodeInItsOwnListAcrossARestart()
        WithForm(Sub(form)
                     ' Row 1 is 221102, yet the saved list must hold 2211, so saving keeps the
                     ' four-character code.
                     form.grid1.CurrentCell = form.grid1.Rows(1).Cells(0)
                     form.BtnSave.PerformClick()
                     form.RadioISIC.Checked = True
                     form.grid1.CurrentCell = form.grid1.Rows(2).Cells(0)
                     form.BtnSave.PerformClick()
                     ' A second press on the same 1050 row must not add another row, which the
                     ' single-element list and the " - 1" count check.
                     form.BtnSave.PerformClick()
                     Assert.Equal({"2211"}, Codes(form.GridISCO1))
                     Assert.Equal({"1050"}, Codes(form.GridISIC1))
                     Assert.EndsWith(" - 1", form.LblGridISIC.Text)
                     ' The new Form1 reads the same Search.mdb copy that WithForm made for this
                     ' test, so the lists must come back from the database rather than from the
                     ' first window.
                     Using again As New Form1()
                         again.Show()
                         Assert.Equal({"2211"}, Codes(again.GridISCO1))
                         Assert.Equal({"1050"}, Codes(again.GridISIC1))
                     End Using
                 End Sub)
    End Sub

    <Fact>
    Sub DeletingRemovesTheSelectedSavedCodeAndLeavesAnEmptyListAlone()
        WithForm(Sub(form)
                     ' The seeded ISIC list shows 0111 then 1050, so row 1 selects 1050.
                     form.GridISIC1.CurrentCell = form.GridISIC1.Rows(1).Cells(0)
                     form.BtnDelISIC.PerformClick()
                     Assert.Equal({"0111"}, Codes(form.GridISIC1))
                     Assert.EndsWith(" - 1", form.LblGridISIC.Text)
                     form.GridISCO1.CurrentCell = form.GridISCO1.Rows(0).Cells(0)
                     form.BtnDelISCO.PerformClick()
                     Assert.Equal(0, form.GridISCO1.RowCount)
                     ' A press with nothing left to delete must not throw, since WithForm rethrows
                     ' any exception, and the count label must then read 0.
                     form.BtnDelISCO.PerformClick()
                     Assert.EndsWith(" - 0", form.LblGridISCO.Text)
                 End Sub,
                 "Insert into Saved (iClass, Code) values (1, '0111')",
                 "Insert into Saved (iClass, Code) values (1, '1050')",
                 "Insert into Saved (iClass, Code) values (2, '2211')")
    End Sub
End Class
