''' <summary>
''' Drives the main form's grid buttons, combo boxes and cell events through the shared helpers, and
''' checks the rows each action leaves behind. Each test starts its own form and picks a camera tab
''' by index with Grid; the later clicks act on that tab, so Grid must bring it forward. Rows are
''' compared as string arrays from Row, and each test closes its form at the end. ThreeRows writes
''' values that differ in four columns of each row, so any copy from one row to another shows up in
''' the comparisons.
''' </summary>
Public Class GridTests

    ''' <summary>
    ''' A single double-quote character, the mark that whole-second exposures get when their cell is
    ''' left.
    ''' </summary>
    Private Const Q As String = """"

    ''' <summary>Fills a tab's grid with three rows that differ, above the empty new row.</summary>
    Private Function ThreeRows(ByVal f As Form, ByVal camera As Integer) As DataGridView
        Dim g = Grid(f, camera)
        ' The tab's one default row plus these two clicks give rows 0 to 2 above the new row,
        ' which is the count the loop below fills.
        Click(f, "ButtonAddRow")
        Click(f, "ButtonAddRow")
        For r = 0 To 2
            g.Rows(r).Cells(0).Value = CStr(r + 1)
            ' Row r gets exposure (r+1)0 and frames r+4, so rows 0 to 2 hold 10/4/P0, 20/5/P1 and
            ' 30/6/P2 in columns 2, 3 and 5.
            g.Rows(r).Cells(2).Value = (r + 1) & "0"
            g.Rows(r).Cells(3).Value = CStr(r + 4)
            g.Rows(r).Cells(5).Value = "P" & r
        Next
        Return g
    End Function

    <Fact>
    Public Sub AddRowAddsAnEmptyRowOfTheTabsWidth()
        Dim f = StartForm()
        Dim g = Grid(f, 5)
        Click(f, "ButtonAddRow")
        ' The default row, the added row and the new row make three.
        Assert.Equal(3, g.RowCount)
        Assert.Equal({"", "", "", "", "", "", "", "", "", ""}, Row(g, 1))
        g = Grid(f, 2)
        Click(f, "ButtonAddRow")
        ' Tab 2 gives an added row a 0 in its first cell and has eleven columns, against the ten
        ' of tab 5.
        Assert.Equal({"0", "", "", "", "", "", "", "", "", "", ""}, Row(g, 1))
        f.Close()
    End Sub

    <Fact>
    Public Sub AddRowFillCopiesTheCurrentRow()
        Dim f = StartForm()
        Dim g = ThreeRows(f, 1)
        ' The grid indexer takes the column first, so this makes row 1 current.
        g.CurrentCell = g(2, 1)
        Click(f, "ButtonAddRowFill")
        ' Three filled rows, the copy and the new row make five. The copy lands at index 3, after
        ' the last filled row, not directly under the current row.
        Assert.Equal(5, g.RowCount)
        Assert.Equal(Row(g, 1), Row(g, 3))
        f.Close()
    End Sub

    <Fact>
    Public Sub DeleteRowRemovesTheCurrentRowButNotTheNewRow()
        Dim f = StartForm()
        Dim g = ThreeRows(f, 0)
        g.CurrentCell = g(2, 1)
        Click(f, "ButtonDeleteRow")
        ' Deleting row 1 leaves two rows and the new row, and index 1 now holds the row whose
        ' first cell was 3.
        Assert.Equal(3, g.RowCount)
        Assert.Equal("3", g.Rows(1).Cells(0).Value)
        ' Index 2 is now the new row, and deleting there must leave the count unchanged.
        g.CurrentCell = g(2, 2)
        Click(f, "ButtonDeleteRow")
        Assert.Equal(3, g.RowCount)
        f.Close()
    End Sub

    <Fact>
    Public Sub ClearEmptiesOnlyTheCurrentTab()
        Dim f = StartForm()
        Dim g = Grid(f, 6)
        Click(f, "ButtonClear")
        ' Tab 6 is cleared down to its new row alone, while tab 0 keeps its default row and its
        ' new row.
        Assert.Equal(1, g.RowCount)
        Assert.True(g.Rows(0).IsNewRow)
        Assert.Equal(2, Find(Of DataGridView)(f, "DataGridView1").RowCount)
        f.Close()
    End Sub

    <Fact>
    Public Sub FillButtonsCopyTheFirstRowsCellDown()
        Dim f = StartForm()
        Dim g = ThreeRows(f, 7)
        ' Each fill button copies one column of row 0 downward: exposure 10, frames 4 and prefix
        ' P0. The first column keeps each row's own value, and the new row at index 3 stays empty.
        Click(f, "ButtonFillExposure")
        Click(f, "ButtonFillTotal")
        Click(f, "ButtonFillPrefix")
        For r = 1 To 2
            Assert.Equal({"10", "4", "P0"}, {g.Rows(r).Cells(2).Value, g.Rows(r).Cells(3).Value, g.Rows(r).Cells(5).Value})
            Assert.Equal(CStr(r + 1), g.Rows(r).Cells(0).Value)
        Next
        Assert.Null(g.Rows(3).Cells(2).Value)
        f.Close()
    End Sub

    ''' <summary>
    ''' All = 1st row, Last = current row and All below = current row on a 10-column Canon tab and
    ''' an 11-column tab.
    ''' </summary>
    <Theory>
    <InlineData(0)>
    <InlineData(2)>
    Public Sub RowCopyButtons(ByVal camera As Integer)
        Dim f = StartForm()
        Dim g = ThreeRows(f, camera)
        ' Putting a value in the last column checks that copies reach that column on both the
        ' ten-column and the eleven-column tab.
        g.Rows(1).Cells(g.ColumnCount - 1).Value = "F1"
        g.CurrentCell = g(2, 1)
        ' ButtonFillCur copies the current row 1 into the row below it, so rows 1 and 2 match
        ' while row 0 still differs.
        Click(f, "ButtonFillCur")
        Assert.Equal(Row(g, 1), Row(g, 2))
        Assert.NotEqual(Row(g, 1), Row(g, 0))

        ' Changing row 2 lets the next copy be seen to overwrite it.
        g.Rows(2).Cells(0).Value = "9"
        g.CurrentCell = g(2, 0)
        ' With row 0 current, ButtonFillDown copies it into every row beneath it.
        Click(f, "ButtonFillDown")
        Assert.Equal(Row(g, 0), Row(g, 1))
        Assert.Equal(Row(g, 0), Row(g, 2))

        ' ThreeRows adds two more rows, making five filled rows, and resets rows 0 to 2.
        ' ButtonFill then copies row 0 into rows 1 to 4.
        ThreeRows(f, camera)
        g.Rows(0).Cells(g.ColumnCount - 1).Value = "F0"
        Click(f, "ButtonFill")
        For r = 1 To 4
            Assert.Equal(Row(g, 0), Row(g, r))
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub FrameTypeListSetsEveryRowOfTheCurrentTab()
        Dim f = StartForm()
        Dim g = ThreeRows(f, 4)
        ' Setting the selection writes the type into column 6 of every row on the current tab
        ' only, so tab 0's default row keeps Light.
        Find(Of ComboBox)(f, "ComboBoxType").SelectedItem = "Flat Dark"
        For r = 0 To 2
            Assert.Equal("Flat Dark", g.Rows(r).Cells(6).Value)
        Next
        Assert.Equal("Light", Find(Of DataGridView)(f, "DataGridView1").Rows(0).Cells(6).Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub SetExpWritesTheChosenExposureIntoTheCurrentRow()
        Dim f = StartForm()
        Dim g = ThreeRows(f, 5)
        g.CurrentCell = g(0, 1)
        Find(Of ComboBox)(f, "ComboBoxExp").SelectedItem = "1/250"
        ' The chosen exposure goes only into column 2 of the current row, and row 0 keeps its 10.
        Click(f, "ButtonSetExp")
        Assert.Equal("1/250", g.Rows(1).Cells(2).Value)
        Assert.Equal("10", g.Rows(0).Cells(2).Value)
        f.Close()
    End Sub

    <Fact>
    Public Sub ZwoModelIsTheHeaderOfTheZwoTab()
        Dim f = StartForm()
        Grid(f, 6)
        ' Tab 6 takes its header model from the ZWO list rather than a fixed name.
        Find(Of ComboBox)(f, "ComboBoxZWO").SelectedItem = "ZWO ASI120MM"
        Click(f, "ButtonView")
        Assert.StartsWith("Camera Model=ZWO ASI120MM, Sequence Type=QSI Version 1," & vbCrLf & "Delay=0,", ViewText())
        f.Close()
    End Sub

    <Fact>
    Public Sub SwitchingTabsShowsEachTabsControlsAndHeader()
        Dim f = StartForm()
        Dim headers = {"CANON EOS DIGITAL REBEL XS", "HS", "ASCOM Driver for Orion StarShoot II and Pro", "CANON EOS REBEL T3I", "M25C", "CANON EOS 60D", "", "SBIG ST2000XCM"}
        For camera = 0 To 7
            Grid(f, camera)
            ' Tabs 0, 3 and 5 show the exposure list and its set button, and only tab 6 shows the
            ' ZWO list.
            Dim canon As Boolean = (camera = 0 Or camera = 3 Or camera = 5)
            Assert.Equal(canon, Find(Of ComboBox)(f, "ComboBoxExp").Visible)
            Assert.Equal(canon, Find(Of Button)(f, "ButtonSetExp").Visible)
            Assert.Equal(camera = 6, Find(Of ComboBox)(f, "ComboBoxZWO").Visible)
            Click(f, "ButtonView")
            ' Tab 6 is skipped here because its header comes from the ZWO list.
            If camera <> 6 Then Assert.StartsWith("Camera Model=" & headers(camera) & ", Sequence Type=", ViewText())
        Next
        f.Close()
    End Sub

    ''' <summary>
    ''' Entering the first cell of the new row copies the row above into it; typing there keeps the
    ''' row (Canon EOS XS).
    ''' </summary>
    <Fact>
    Public Sub NewRowCopiesTheRowAboveOnEnteringItsFirstCell()
        Dim f = StartForm()
        Dim g = Grid(f, 0)
        g.Rows(0).Cells(5).Value = "M42"
        ' Entering column 0 of the new row copies row 0 into it, including the prefix M42.
        g.CurrentCell = g(0, 1)
        g.BeginEdit(True)
        g.EditingControl.Text = "7"
        ' Moving back to row 0 ends the edit and commits 7, so the former new row stays as a real
        ' row and the count becomes 3.
        g.CurrentCell = g(1, 0)
        Assert.Equal(3, g.RowCount)
        Assert.Equal({"7", "5", "", "", "800", "M42", "Light", "", "Raw", ""}, Row(g, 1))
        f.Close()
    End Sub

    ''' <summary>Leaving an exposure cell marks whole seconds with a double quote (Canon EOS XS).</summary>
    <Fact>
    Public Sub LeavingAnExposureCellMarksSeconds()
        Dim f = StartForm()
        Dim g = ThreeRows(f, 0)
        For Each typed In {"30", "1/250", ""}
            ' Leaving column 2 for column 3 turns 30 into 30 followed by a quote, while 1/250 and
            ' an empty value stay as typed.
            g.CurrentCell = g(2, 1)
            g.CurrentCell.Value = typed
            g.CurrentCell = g(3, 1)
            Assert.Equal(If(typed = "30", "30" & Q, typed), g.Rows(1).Cells(2).Value)
        Next
        f.Close()
    End Sub

End Class
