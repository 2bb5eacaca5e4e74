' Searches two classification code sets (ISIC tables and ISCO tables) in an Access database and
' lets the user keep a list of chosen codes. Typing in TextBox1 or changing the radio buttons or
' CheckBox1 reruns a LIKE search that fills grid1. Each change of grid1's current row calls
' Levels, which looks up the parent levels of the selected code, writes them into a four-deep
' TreeView1 chain and stores a code in the Code field. BtnSave writes that Code into the Saved
' table under class 1 or 2, and GridISIC or GridISCO redisplay the saved rows. Alt+M and Alt+S are
' registered as hotkeys at load and handled in WndProc.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices

Public Class Form1
    ''' <summary>
    ''' Shared by every query method: each one replaces it with a new adapter, fills, then disposes
    ''' it, so no method relies on an adapter left by another.
    ''' </summary>
    Dim dadpt As New OleDbDataAdapter
    Dim gridLoaded As Boolean = False
    ''' <summary>
    ''' Code picked by the last successful Levels lookup; BtnSave stores this value, so it must
    ''' match the Level4 column that GridISIC and GridISCO join Saved against.
    ''' </summary>
    Dim Code As String = ""

    ''' <summary>
    ''' Returns a new, unopened connection to Search.mdb in the executable's folder through the ACE
    ''' OLE DB provider, so that provider must be installed; callers open and close it themselves.
    ''' </summary>
    Public Function getConnection() As OleDbConnection
        'mdb
        Dim sProvider As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & Application.StartupPath & "\Search.mdb;Persist Security Info=False;"
        Return (New OleDb.OleDbConnection(sProvider))
    End Function


    Public Function ExecuteSQL(ByVal sSQL As String) As Long
        'Executes SQL and returns affected records
        'Returns -1 if error occurs
        Try
            ' The Using block disposes the connection even when ExecuteNonQuery throws, so the
            ' Catch branch never leaves it open.
            Using conn As OleDbConnection = getConnection()
                Dim cmd As OleDbCommand
                conn.Open()
                cmd = New OleDbCommand(sSQL, conn)
                Dim lTotal As Long = cmd.ExecuteNonQuery()
                conn.Close()
                Return (lTotal)
            End Using
        Catch ex As Exception
            MsgBox("Мэдээллийн санд алдаа гарлаа!!! Та програмисттай холбогдоно уу!" & vbCr & ex.Message)
            Return (-1)
        End Try
    End Function

    'Executes SQL with positional parameters and returns affected records
    'Returns -1 if error occurs
    Private Function ExecuteSQLWithParams(ByVal sSQL As String, ByVal ParamArray values() As Object) As Long
        ' OLE DB binds parameters by position, not by name, so values must be passed in the same
        ' order as the ? marks in sSQL; the "?" name given to each parameter is not used for
        ' matching.
        Try
            Using conn As OleDbConnection = getConnection()
                Dim cmd As OleDbCommand
                conn.Open()
                cmd = New OleDbCommand(sSQL, conn)
                For Each value As Object In values
                    cmd.Parameters.AddWithValue("?", value)
                Next
                Dim lTotal As Long = cmd.ExecuteNonQuery()
                conn.Close()
                Return (lTotal)
            End Using
        Catch ex As Exception
            MsgBox("Мэдээллийн санд алдаа гарлаа!!! Та програмисттай холбогдоно уу!" & vbCr & ex.Message)
            Return (-1)
        End Try
    End Function

    ''' <summary>
    ''' Modifier flag and window message id used with the User32 hotkey calls below.
    ''' </summary>
    Public Const MOD_ALT As Integer = 1
    Public Const WM_HOTKEY As Integer = &H312
    ''' <summary>
    ''' Binds a system-wide key combination to this window; afterwards Windows posts WM_HOTKEY
    ''' carrying the id in WParam.
    ''' </summary>
    <DllImport("User32.dll")> _
Public Shared Function RegisterHotKey(ByVal hwnd As System.IntPtr, _
   ByVal id As Integer, ByVal fsModifiers As Integer, ByVal vk As Integer) As Integer
    End Function


    ''' <summary>
    ''' Counterpart of RegisterHotKey, taking the same window handle and id.
    ''' </summary>
    <DllImport("User32.dll")> _
Public Shared Function UnregisterHotKey(ByVal hwnd As System.IntPtr, _
   ByVal id As Integer) As Integer
    End Function


    ''' <summary>
    ''' Catches the hotkeys registered in Form1_Load: id 100 is Alt+M, id 200 is Alt+S. Every
    ''' message, hotkey or not, still goes on to MyBase.WndProc.
    ''' </summary>
    Protected Overrides Sub WndProc(ByRef m As Message)
        If (m.Msg = WM_HOTKEY) Then
            Dim HotkeyID As System.IntPtr = m.WParam
            Select Case HotkeyID.ToString()
                Case "100"
                    ' Flipping the radio button raises CheckedChanged, which reruns the search in
                    ' TextBox1_TextChanged and reloads the full list in RadioISIC_CheckedChanged.
                    If RadioISCO.Checked = True Then
                        RadioISIC.Checked = True
                    Else
                        RadioISCO.Checked = True
                    End If
                ' Same steps as LblToggle_Click. Keep both in step so the label, the toggle flag
                ' and the heights agree.
                Case "200"
                    If toggle = False Then
                        LblToggle.Text = "Бичлэг нээх Alt+S"
                        SplitContainer2.Hide()
                        toggle = True
                        ' Hiding the lower panel gives its height to SplitContainer1; e.g. 300 and
                        ' 200 become 500, and showing it again takes 200 back, giving 300.
                        SplitContainer1.Height = SplitContainer1.Height + SplitContainer2.Height
                    Else
                        LblToggle.Text = "Бичлэг xaaх Alt+S"
                        SplitContainer2.Show()
                        toggle = False
                        SplitContainer1.Height = SplitContainer1.Height - SplitContainer2.Height
                    End If
            End Select
        End If
        MyBase.WndProc(m)
    End Sub


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Setting this raises CheckedChanged, so the first search and Levels run here, before the
        ' grid columns are sized below.
        RadioISCO.Checked = True
        ' Assumes grid1 already has at least two columns at this point; column 1 takes the rest of
        ' the grid width after the 80-pixel code column.
        grid1.Columns(0).Width = 80
        grid1.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        grid1.Columns(1).HeaderText = "Тайлбар"
        grid1.Columns(1).Width = grid1.Width - 80
        grid1.Refresh()
        ' Until this is True, grid1_CurrentCellChanged ignores cell changes, so the tree is not
        ' refreshed while the grid is first being set up.
        gridLoaded = True
        TreeView1.ExpandAll()
        ' Blanks the placeholder text of the four nested nodes; Levels later writes into this same
        ' chain, so it must stay at least four nodes deep.
        TreeView1.Nodes(0).Text = ""
        TreeView1.Nodes(0).Nodes(0).Text = ""
        TreeView1.Nodes(0).Nodes(0).Nodes(0).Text = ""
        TreeView1.Nodes(0).Nodes(0).Nodes(0).Nodes(0).Text = ""
        RegisterHotKey(Me.Handle, 100, MOD_ALT, Keys.M)
        RegisterHotKey(Me.Handle, 200, MOD_ALT, Keys.S)
        ' Starts with the lower panel shown, which matches the "close" text path in
        ' LblToggle_Click.
        toggle = False
        ' Fills both saved-code grids from the Saved table at startup.
        GridISIC()
        GridISCO()
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Each typed character goes through the code-page mapping; only the first character of the
        ' returned string is written back as the key.
        e.KeyChar = ArialMon_to_Arial(e.KeyChar)
    End Sub

    ''' <summary>
    ''' One handler for the text box, both radio buttons and the checkbox, so any change to the
    ''' search inputs rebuilds grid1.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged, RadioISIC.CheckedChanged, RadioISCO.CheckedChanged, CheckBox1.CheckedChanged
        Dim source As DataSet = New DataSet
        Dim table As DataTable = New DataTable
        Dim conn As OleDbConnection = getConnection()
        Dim strsql As String
        ' A purely numeric entry is treated as a code and limited to 4 characters; anything else,
        ' including an empty box, allows 255.
        If IsNumeric(TextBox1.Text) Then
            TextBox1.MaxLength = 4
        Else
            TextBox1.MaxLength = 255
        End If
        If RadioISIC.Checked Then
            If CheckBox1.Checked Then
                ' The code column is matched as a prefix and the text columns as a substring; e.g.
                ' "01" becomes "01%" and "%01%". An empty box gives "%", which matches every row.
                strsql = "SELECT ISIC44.level4 as [Код], ISIC44.DescMon FROM(ISIC44) WHERE (((ISIC44.Level4) Like ?) or (ISIC44.DescMon) Like ? or (ISIC44.Metadata) Like ?) order by level4;"
                dadpt = New OleDbDataAdapter(strsql, conn)
                dadpt.SelectCommand.Parameters.AddWithValue("?", TextBox1.Text & "%")
                dadpt.SelectCommand.Parameters.AddWithValue("?", "%" & TextBox1.Text & "%")
                dadpt.SelectCommand.Parameters.AddWithValue("?", "%" & TextBox1.Text & "%")
                dadpt.Fill(source, "ISIC44")
                table = source.Tables(0)
                grid1.DataSource = table
                grid1.Refresh()
                LblSearchResult.Text = "Олдсон бичлэгийн тоо : " & table.Rows.Count
            Else
                strsql = "SELECT ISIC44.level4 as [Код], ISIC44.DescMon FROM(ISIC44) WHERE (((ISIC44.Level4) Like ?) or (ISIC44.DescMon) Like ?) order by level4;"
                dadpt = New OleDbDataAdapter(strsql, conn)
                dadpt.SelectCommand.Parameters.AddWithValue("?", TextBox1.Text & "%")
                dadpt.SelectCommand.Parameters.AddWithValue("?", "%" & TextBox1.Text & "%")
                dadpt.Fill(source, "ISIC44")
                table = source.Tables(0)
                grid1.DataSource = table
                grid1.Refresh()
                LblSearchResult.Text = "Олдсон бичлэгийн тоо : " & table.Rows.Count
            End If
        ElseIf RadioISCO.Checked Then
            If CheckBox1.Checked Then
                ' Metadata lives in ISCO84, so the ISCO87 rows are joined to their parent on all
                ' four level columns to search it; the code match is on level4 while level5 is
                ' shown.
                strsql = "SELECT ISCO87.level5 as [Код], ISCO87.DescMon FROM ISCO87 INNER JOIN ISCO84 ON (ISCO87.Level4 = ISCO84.Level4) AND (ISCO87.Level3 = ISCO84.Level3) AND (ISCO87.Level2 = ISCO84.Level2) AND (ISCO87.Level1 = ISCO84.Level1) WHERE (((ISCO87.level4) Like ?) or (ISCO87.DescMon) Like ? or (ISCO84.Metadata) Like ?) order by level5;"
                dadpt = New OleDbDataAdapter(strsql, conn)
                dadpt.SelectCommand.Parameters.AddWithValue("?", TextBox1.Text & "%")
                dadpt.SelectCommand.Parameters.AddWithValue("?", "%" & TextBox1.Text & "%")
                dadpt.SelectCommand.Parameters.AddWithValue("?", "%" & TextBox1.Text & "%")
                dadpt.Fill(source, "ISCO87")
                table = source.Tables(0)
                grid1.DataSource = table
                grid1.Refresh()
                LblSearchResult.Text = "Олдсон бичлэгийн тоо : " & table.Rows.Count
            Else
                strsql = "SELECT ISCO87.level5 as [Код], ISCO87.DescMon FROM(ISCO87) WHERE (((ISCO87.level4) Like ?) or (ISCO87.DescMon) Like ?) order by level5;"
                dadpt = New OleDbDataAdapter(strsql, conn)
                dadpt.SelectCommand.Parameters.AddWithValue("?", TextBox1.Text & "%")
                dadpt.SelectCommand.Parameters.AddWithValue("?", "%" & TextBox1.Text & "%")
                ' The table name passed to Fill is not used afterwards, because every branch reads
                ' source.Tables(0).
                dadpt.Fill(source, strsql)
                table = source.Tables(0)
                grid1.DataSource = table
                grid1.Refresh()
                LblSearchResult.Text = "Олдсон бичлэгийн тоо : " & table.Rows.Count
            End If

        End If
        ' Refreshes the tree and Code for whichever row is now current in the rebuilt grid.
        Levels()
        table.Clone()
        table.Dispose()
        source.Clone()
        source.Tables.Clear()
        source.Dispose()
        dadpt.Dispose()
        ' Fill opens and closes a closed connection by itself, so conn is never held open across
        ' the handler.
        conn.Close()
    End Sub

    ''' <summary>
    ''' Runs when RadioISIC is checked or unchecked, so the ISCO branch covers a switch to ISCO. It
    ''' lists every row of the chosen table and changes the Alt+M hint; TextBox1_TextChanged handles
    ''' the same event and also rebinds grid1.
    ''' </summary>
    Private Sub RadioISIC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioISIC.CheckedChanged

        Dim conn As OleDbConnection = getConnection()
        Dim source As DataSet = New DataSet
        Dim table As DataTable = New DataTable
        Dim strsql As String

        If RadioISIC.Checked = True Then
            strsql = "SELECT Level4 as [Код], DescMon from ISIC44 order by level4;"
            dadpt = New OleDb.OleDbDataAdapter(strsql, conn)
            dadpt.Fill(source, strsql)
            table = source.Tables(0)
            grid1.DataSource = table
            LblSearchResult.Text = "Олдсон бичлэгийн тоо : " & table.Rows.Count
            Label2.Text = "(Alt+M дарж ажил мэргэжлийн ангилал сонгоно уу!)"
        ElseIf RadioISCO.Checked = True Then
            strsql = "SELECT Level5 as [Код], DescMon from ISCO87 order by level5;"
            dadpt = New OleDb.OleDbDataAdapter(strsql, conn)
            dadpt.Fill(source, strsql)
            table = source.Tables(0)
            grid1.DataSource = table
            LblSearchResult.Text = "Олдсон бичлэгийн тоо : " & table.Rows.Count
            Label2.Text = "(Alt+M дарж үйл ажиллагааны салбарын ангилал сонгоно уу!)"
        End If
        table.Clone()
        table.Dispose()
        source.Clone()
        source.Tables.Clear()
        source.Dispose()
        dadpt.Dispose()
        conn.Close()

    End Sub

    Private Sub grid1_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles grid1.CurrentCellChanged
        ' gridLoaded keeps this from running while Form1_Load is still setting up the grid; an
        ' empty grid has no row to look up.
        If grid1.RowCount > 0 And gridLoaded = True Then
            grid1.Refresh()
            Levels()
        End If
    End Sub

    ''' <summary>
    ''' Looks up the hierarchy of the code in column 0 of grid1's current row and fills the tree,
    ''' RichTextBox1 and Code. If the query finds no row, all three keep their previous values.
    ''' </summary>
    Sub Levels()
        Dim conn As OleDbConnection = getConnection()
        Dim source As DataSet = New DataSet
        Dim table As DataTable = New DataTable
        Dim strsql As String
        Dim rowposition As Int16 = 0
        If grid1.RowCount = 0 Then Exit Sub
        ' CurrentRow can be Nothing, and reading its Index then throws; the Catch falls back to
        ' the first row.
        Try
            If grid1.CurrentRow.Index > -1 Then
                rowposition = grid1.CurrentRow.Index
            End If
        Catch ex As Exception
            rowposition = 0
        End Try
        If RadioISIC.Checked = True Then
            ' Joins the level tables on their level columns to build "code. description" labels
            ' for levels 1 to 3; the fourth node comes from the grid row itself.
            strsql = "SELECT ISIC41.Level1 +'. '+ ISIC41.DescMon as L1, ISIC42.Level2 + '. ' + ISIC42.DescMon as L2, ISIC43.Level3 +'. '+ ISIC43.DescMon as L3, ISIC44.Level4, isic44.Metadata FROM ISIC43 INNER JOIN (ISIC42 INNER JOIN (ISIC41 INNER JOIN ISIC44 ON ISIC41.Level1 = ISIC44.Level1) ON ISIC42.Level2 = ISIC44.Level2) ON ISIC43.Level3 = ISIC44.Level3 WHERE (((ISIC44.Level4)=?));"
            dadpt = New OleDbDataAdapter(strsql, conn)
            dadpt.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(grid1.Item(0, rowposition).Value))
            dadpt.Fill(source, strsql)
            table = source.Tables(0)
            If source.Tables(0).Rows.Count <> 0 Then
                TreeView1.Nodes(0).Text = source.Tables(0).Rows(0)("L1")
                TreeView1.Nodes(0).Nodes(0).Text = source.Tables(0).Rows(0)("L2")
                TreeView1.Nodes(0).Nodes(0).Nodes(0).Text = source.Tables(0).Rows(0)("L3")
                TreeView1.Nodes(0).Nodes(0).Nodes(0).Nodes(0).Text = grid1.Item(0, rowposition).Value & ". " & grid1.Item(1, rowposition).Value & vbCr
                ' For ISIC the saved code is the grid's own level4 code.
                Code = grid1.Item(0, rowposition).Value
                RichTextBox1.Text = source.Tables(0).Rows(0)("Metadata").ToString
            End If
        ElseIf RadioISCO.Checked Then
            ' Finds the level5 code's parents; the fourth node, the text box and Code all use the
            ' parent Level4 from ISCO84, not the level5 code shown in the grid.
            strsql = "SELECT ISCO87.Level1 + '. ' +ISCO81.DescMon as L1, ISCO87.Level2+'. '+ISCO82.DescMon as L2, ISCO87.Level3+'. '+ISCO83.DescMon as L3, ISCO87.Level4, ISCO87.Level4, ISCO84.DescMon as L4, ISCO87.Level5, isco84.Metadata as Metadata FROM ISCO84 INNER JOIN (ISCO83 INNER JOIN (ISCO82 INNER JOIN (ISCO81 INNER JOIN ISCO87 ON ISCO81.Level1 = ISCO87.Level1) ON ISCO82.Level2 = ISCO87.Level2) ON ISCO83.Level3 = ISCO87.Level3) ON ISCO84.Level4 = ISCO87.Level4 WHERE (((ISCO87.Level5)=?));"
            dadpt = New OleDbDataAdapter(strsql, conn)
            dadpt.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(grid1.Item(0, rowposition).Value))
            dadpt.Fill(source, strsql)
            table = source.Tables(0)
            If source.Tables(0).Rows.Count <> 0 Then
                TreeView1.Nodes(0).Text = source.Tables(0).Rows(0)("L1")
                TreeView1.Nodes(0).Nodes(0).Text = source.Tables(0).Rows(0)("L2")
                TreeView1.Nodes(0).Nodes(0).Nodes(0).Text = source.Tables(0).Rows(0)("L3")
                TreeView1.Nodes(0).Nodes(0).Nodes(0).Nodes(0).Text = source.Tables(0).Rows(0)("Level4") & ". " & source.Tables(0).Rows(0)("L4") & vbCr
                RichTextBox1.Text = source.Tables(0).Rows(0)("Level4") & ". " & source.Tables(0).Rows(0)("L4") & vbCr & source.Tables(0).Rows(0)("Metadata")
                ' For ISCO the stored code is the parent Level4, so saving a level5 row saves its
                ' group, which is what GridISCO joins on.
                Code = source.Tables(0).Rows(0)("Level4")
            End If
        End If
        table.Clone()
        table.Dispose()
        source.Clone()
        source.Tables.Clear()
        source.Dispose()
        dadpt.Dispose()
        conn.Close()
    End Sub


    ''' <summary>
    ''' Rebuilds the string one character at a time with Mid, which counts from 1. Six codes have
    ''' fixed replacements; codes 192 to 255 are shifted up by 848, e.g. 200 becomes 1048; all
    ''' others are kept unchanged.
    ''' </summary>
    Function ArialMon_to_Arial(ByVal sText As String) As String
        Dim i As Integer
        Dim EnglishChar As String
        Dim ASCIIchar As Integer
        Dim UnicodeChar As Integer
        Dim TempArialMonStr As String = ""
        Dim TempArialMonEd As String = ""

        For i = 1 To sText.Length
            EnglishChar = Mid(sText, i, 1)
            ASCIIchar = AscW(EnglishChar)

            Select Case ASCIIchar
                Case 168
                    UnicodeChar = 1025
                    TempArialMonEd = ChrW(UnicodeChar)
                Case 170
                    UnicodeChar = 1256
                    TempArialMonEd = ChrW(UnicodeChar)
                Case 175
                    UnicodeChar = 1198
                    TempArialMonEd = ChrW(UnicodeChar)
                Case 184
                    UnicodeChar = 1105
                    TempArialMonEd = ChrW(UnicodeChar)
                Case 186
                    UnicodeChar = 1257
                    TempArialMonEd = ChrW(UnicodeChar)
                Case 191
                    UnicodeChar = 1199
                    TempArialMonEd = ChrW(UnicodeChar)
                Case 192 To 255
                    UnicodeChar = ASCIIchar + 848
                    TempArialMonEd = ChrW(UnicodeChar)
                Case Else
                    TempArialMonEd = EnglishChar
            End Select

            TempArialMonStr = TempArialMonStr & TempArialMonEd
        Next

        ArialMon_to_Arial = TempArialMonStr
    End Function

 
    ''' <summary>
    ''' Saves Code under class 1 for ISIC or 2 for ISCO. It first checks Saved for the same class
    ''' and code and inserts only when none exists, so each pair is stored once. It then reloads the
    ''' matching grid.
    ''' </summary>
    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Dim conn As OleDbConnection = getConnection()
        Dim source As DataSet = New DataSet
        Dim table As DataTable = New DataTable
        Dim strsql As String

        If RadioISIC.Checked Then
            strsql = "SELECT * from Saved where iclass=1 and Code=?;"
            dadpt = New OleDbDataAdapter(strsql, conn)
            dadpt.SelectCommand.Parameters.AddWithValue("?", Code)
            dadpt.Fill(source, strsql)
            table = source.Tables(0)
            If table.Rows.Count = 0 Then
                ExecuteSQLWithParams("Insert into Saved (iclass, Code) values(1, ?)", Code)
            End If
            GridISIC()
        ElseIf RadioISCO.Checked Then
            strsql = "SELECT * from Saved where iclass=2 and Code=?;"
            dadpt = New OleDbDataAdapter(strsql, conn)
            dadpt.SelectCommand.Parameters.AddWithValue("?", Code)
            dadpt.Fill(source, strsql)
            table = source.Tables(0)
            If table.Rows.Count = 0 Then
                ExecuteSQLWithParams("Insert into Saved (iclass, Code) values(2, ?)", Code)
            End If
            GridISCO()
        End If
        table.Clone()
        table.Dispose()
        source.Clone()
        source.Tables.Clear()
        source.Dispose()
        dadpt.Dispose()
        conn.Close()
    End Sub


    ''' <summary>
    ''' Lists saved class-1 codes with their descriptions; a saved code with no matching
    ''' ISIC44.Level4 row is left out by the inner join.
    ''' </summary>
    Private Sub GridISIC()
        Dim conn As OleDbConnection = getConnection()
        Dim source As DataSet = New DataSet
        Dim table As DataTable = New DataTable
        Dim strsql As String

        strsql = "SELECT Saved.Code as [Код], ISIC44.DescMon as [Тайлбар] FROM Saved INNER JOIN ISIC44 ON Saved.Code = ISIC44.Level4 WHERE (((Saved.iClass)=1));"
        dadpt = New OleDbDataAdapter(strsql, conn)
        dadpt.Fill(source, strsql)
        table = source.Tables(0)
        GridISIC1.DataSource = table
        GridISIC1.Columns(0).Width = 60
        ' The description column takes the grid width minus 65, leaving 5 pixels beyond the
        ' 60-pixel code column.
        GridISIC1.Columns(1).Width = GridISIC1.Width - 65
        LblGridISIC.Text = "Хадгалсан үйл ажиллагааны салбарын ангилал - " & table.Rows.Count
        table.Clone()
        table.Dispose()
        source.Clone()
        source.Tables.Clear()
        source.Dispose()
        dadpt.Dispose()
        conn.Close()
    End Sub

    ''' <summary>
    ''' Same as GridISIC for class 2, joined to ISCO84 on Level4; only the code column width is set
    ''' here.
    ''' </summary>
    Private Sub GridISCO()
        Dim conn As OleDbConnection = getConnection()
        Dim source As DataSet = New DataSet
        Dim table As DataTable = New DataTable
        Dim strsql As String

        strsql = "SELECT Saved.Code as [Код], ISCO84.DescMon as [Тайлбар] FROM Saved INNER JOIN ISCO84 ON Saved.Code = ISCO84.Level4 WHERE (((Saved.iClass)=2));"
        dadpt = New OleDbDataAdapter(strsql, conn)
        dadpt.Fill(source, strsql)
        table = source.Tables(0)
        GridISCO1.DataSource = table
        GridISCO1.Columns(0).Width = 60
        LblGridISCO.Text = "Хадгалсан ажил мэргэжлийн ангилал - " & table.Rows.Count
        table.Clone()
        table.Dispose()
        source.Clone()
        source.Tables.Clear()
        source.Dispose()
        dadpt.Dispose()
        conn.Close()
    End Sub

    Private Sub BtnDelISIC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelISIC.Click
        ' Deletes only when the grid has rows and its current cell is selected, removing the Saved
        ' row whose class is 1 and whose code is in column 0 of the current row, then reloads the
        ' grid.
        If GridISIC1.RowCount > 0 Then
            If GridISIC1.CurrentCell.Selected = True Then
                ExecuteSQLWithParams("Delete from Saved where iClass=1 and Code=?", Convert.ToString(GridISIC1.Item(0, GridISIC1.CurrentRow.Index).Value))
                GridISIC()
            End If
        End If
    End Sub

    Private Sub BtnDelISCO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelISCO.Click
        ' Same rule as BtnDelISIC_Click for class 2 and GridISCO1.
        If GridISCO1.RowCount > 0 Then
            If GridISCO1.CurrentCell.Selected = True Then
                ExecuteSQLWithParams("Delete from Saved where iClass=2 and Code=?", Convert.ToString(GridISCO1.Item(0, GridISCO1.CurrentRow.Index).Value))
                GridISCO()
            End If
        End If

    End Sub

    ''' <summary>
    ''' True while SplitContainer2 is hidden; changed by both LblToggle_Click and the Alt+S branch
    ''' in WndProc.
    ''' </summary>
    Dim toggle As Boolean
    Private Sub LblToggle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LblToggle.Click
        If toggle = False Then
            LblToggle.Text = "Бичлэг нээх Alt+S"
            SplitContainer2.Hide()
            toggle = True
            SplitContainer1.Height = SplitContainer1.Height + SplitContainer2.Height
        Else
            LblToggle.Text = "Бичлэг xaaх Alt+S"
            SplitContainer2.Show()
            toggle = False
            SplitContainer1.Height = SplitContainer1.Height - SplitContainer2.Height
        End If
    End Sub

    Sub FillColor()

    End Sub
End Class
