Imports System.IO

''' <summary>
''' Each test shows FormMain through the Ui module and closes it before the test ends.
''' </summary>
Public Class ViewOpenSaveTests

    <Fact>
    Public Sub ViewShowsHeaderAndRowsOfTenAndElevenColumnTabs()
        Dim f = StartForm()
        Dim g = Grid(f, 3)
        Click(f, "ButtonAddRow")
        ' SetRow overwrites row 0, and AddRow supplies row 1. The value 30" is typed with a
        ' doubled quote in VB and appears unchanged in the view.
        SetRow(g, 0, "1", "5", "30""", "10", "800", "M31", "Light", "", "Raw", "")
        SetRow(g, 1, "0", "2", "1/250", "3", "1600", "Moon", "Dark", "5.6", "Raw+LF", "12")
        Click(f, "ButtonView")
        ' The expected text is the camera header line, then one line per data row. Each line is
        ' Name=value pairs, each ending in a comma, joined by CRLF with no final newline.
        Assert.Equal("Camera Model=CANON EOS REBEL T3I, Sequence Type=Preset Speed Version 3," & vbCrLf &
                     "Delay=1, Interval=5, Exposure=30"", Total=10, ISO=800, Prefix=M31, Type=Light, Av=, Quality=Raw, Focus=," & vbCrLf &
                     "Delay=0, Interval=2, Exposure=1/250, Total=3, ISO=1600, Prefix=Moon, Type=Dark, Av=5.6, Quality=Raw+LF, Focus=12,", ViewText())

        ' On the same form, the view follows the selected tab, so tab 4 has its own camera header
        ' and eleven columns.
        g = Grid(f, 4)
        Click(f, "ButtonAddRow")
        SetRow(g, 1, "0", "1", "0.5", "4", "", "Flat", "Flat", "", " 2 x 2 ", "1/2", "7")
        Click(f, "ButtonView")
        ' Row 0 keeps the grid's defaults, such as Type=Light, Bin= 1 x 1 and Size=Full. Spaces
        ' around Bin values are kept as typed.
        Assert.Equal("Camera Model=M25C, Sequence Type=QSI Version 1," & vbCrLf &
                     "Delay=0, Interval=0, Exposure=, Total=, Gain=, Prefix=, Type=Light, Filter=, Bin= 1 x 1 , Size=Full, Focus=," & vbCrLf &
                     "Delay=0, Interval=1, Exposure=0.5, Total=4, Gain=, Prefix=Flat, Type=Flat, Filter=, Bin= 2 x 2 , Size=1/2, Focus=7,", ViewText())
        f.Close()
    End Sub

    ''' <summary>
    ''' Each tab saved to a file and opened again in a new start selects the same tab and fills the
    ''' same cells.
    ''' </summary>
    <Fact>
    Public Sub EveryTabSavedOpensAgainOnItsOwnTab()
        ' The random folder under temp is deleted with its files after the loop.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        ' The loop covers tabs 0 to 7, whose grids are DataGridView1 to DataGridView8.
        For camera = 0 To 7
            Dim path As String = IO.Path.Combine(folder, "tab " & camera & ".txt")
            Dim f = StartForm()
            Dim g = Grid(f, camera)
            Click(f, "ButtonAddRow")
            g.Rows(1).Cells(0).Value = "7"
            g.Rows(1).Cells(3).Value = "12"
            g.Rows(1).Cells(5).Value = "Tab" & camera
            Dim suggested = ClickAndAnswerFileDialog(f, "ButtonSaveAs", path)
            ' Before the path is typed over it, the dialog's suggested name starts with "Exp " and
            ' ends in .txt.
            Assert.Matches("^Exp .*\.txt$", suggested)
            Assert.Equal("Created file '" & path & "'", Status(f))
            ' Rows are read before Close, because the grid goes away with the form.
            Dim expected = {Row(g, 0), Row(g, 1)}
            f.Close()

            ' Close disposes the default instance, so My.Forms builds a new FormMain. The file
            ' alone must then pick the tab.
            f = StartForm()
            ClickAndAnswerFileDialog(f, "ButtonOpen", path)
            Assert.Equal(camera, Find(Of TabControl)(f, "TabControl1").SelectedIndex)
            g = Find(Of DataGridView)(f, "DataGridView" & (camera + 1))
            ' The grid holds the two saved rows plus one more, and only the first two are
            ' compared.
            Assert.Equal(3, g.RowCount)
            Assert.Equal(expected(0), Row(g, 0))
            Assert.Equal(expected(1), Row(g, 1))
            f.Close()
        Next
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub OpenOfAnUnknownCameraLeavesTheGrids()
        Dim path As String = IO.Path.GetTempFileName()
        ' The header names a model that no tab has.
        File.WriteAllText(path, "Camera Model=Other, Sequence Type=QSI Version 1," & vbCrLf & "Delay=9, Interval=9," & vbCrLf)
        Dim f = StartForm()
        Dim g = Grid(f, 0)
        ClickAndAnswerFileDialog(f, "ButtonOpen", path)
        Assert.Equal("Camera not supported: 'Camera Model=Other, Sequence Type=QSI Version 1,'", Status(f))
        Assert.Equal(0, Find(Of TabControl)(f, "TabControl1").SelectedIndex)
        ' Row 0 still holds the defaults, so nothing from the rejected file reached the grid.
        Assert.Equal({"0", "5", "", "", "800", "", "Light", "", "Raw", ""}, Row(g, 0))
        Click(f, "ButtonView")
        ' The view keeps tab 0's camera header, so the failed open left the tab alone.
        Assert.StartsWith("Camera Model=CANON EOS DIGITAL REBEL XS, Sequence Type=Preset Speed Version 3," & vbCrLf, ViewText())
        f.Close()
        File.Delete(path)
    End Sub

End Class
