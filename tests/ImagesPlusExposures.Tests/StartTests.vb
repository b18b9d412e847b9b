''' <summary>
''' Checks what the form restores at start and keeps at exit, through the settings object returned
''' by Settings. A test either saves settings before StartForm, so the form reads them as it starts,
''' or calls Reload after Exit, so the next form sees what Exit saved. The view window's size is
''' checked both across a restart and between openings within one run.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsVersionDefaultRowsAndSavedTab()
        ' Saving tab 3 means start must select it rather than the first tab.
        Settings()("Camera") = 3
        Settings().Save()
        Dim f = StartForm()
        Assert.Equal("V2.19   19-Nov-2021", Find(Of Label)(f, "LabelVersion").Text)
        Assert.Equal(3, Find(Of TabControl)(f, "TabControl1").SelectedIndex)
        Assert.Equal({"0", "5", "", "", "800", "", "Light", "", "Raw", ""}, Row(Find(Of DataGridView)(f, "DataGridView1"), 0))
        ' The seventh grid, tab 6, has eleven columns and defaults of 270, bin 1 x 1 and size
        ' Full, unlike tab 0.
        Assert.Equal({"0", "0", "", "", "270", "", "Light", "", " 1 x 1 ", "Full", ""}, Row(Find(Of DataGridView)(f, "DataGridView7"), 0))
        ' Each of the eight grids starts with 0 in its first cell.
        For n = 1 To 8
            Assert.Equal("0", Row(Find(Of DataGridView)(f, "DataGridView" & n), 0)(0))
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub ExitSavesWhatTheNextStartRestores()
        Dim f = StartForm()
        Grid(f, 5)
        Find(Of ComboBox)(f, "ComboBoxExp").SelectedItem = "30"""
        Find(Of ComboBox)(f, "ComboBoxZWO").SelectedItem = "ZWO ASI120MC"
        f.Size = New Drawing.Size(950, 610)
        Click(f, "ButtonView")
        ' The view window is resized before Exit so that Exit can save its size too.
        Application.OpenForms("FormView").Size = New Drawing.Size(520, 240)
        Click(f, "ButtonExit")
        ' Exit closes the view window as well as the main form.
        Assert.Equal(0, Application.OpenForms.Count)

        Settings().Reload()
        f = StartForm()
        Assert.Equal(5, Find(Of TabControl)(f, "TabControl1").SelectedIndex)
        Assert.Equal("30""", Find(Of ComboBox)(f, "ComboBoxExp").SelectedItem)
        Assert.Equal("ZWO ASI120MC", Find(Of ComboBox)(f, "ComboBoxZWO").SelectedItem)
        Assert.Equal(New Drawing.Size(950, 610), f.Size)
        Click(f, "ButtonView")
        Assert.Equal(New Drawing.Size(520, 240), Application.OpenForms("FormView").Size)
        Application.OpenForms("FormView").Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub ViewWindowKeepsItsSizeBetweenOpenings()
        Dim f = StartForm()
        Click(f, "ButtonView")
        Application.OpenForms("FormView").Size = New Drawing.Size(610, 330)
        Application.OpenForms("FormView").Close()
        Assert.Null(Application.OpenForms("FormView"))
        Click(f, "ButtonView")
        ' The size set before closing comes back on the next opening within the same run.
        Assert.Equal(New Drawing.Size(610, 330), Application.OpenForms("FormView").Size)
        Application.OpenForms("FormView").Close()
        f.Close()
    End Sub

End Class
