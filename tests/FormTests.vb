Imports StarGet.Forms
Imports StarGet.Model

''' <summary>
''' Form tests need a display (the README runs them under xvfb-run); none of them reaches a message
''' box or a file dialog.
''' </summary>
Public Class FormTests
    ''' <summary>
    ''' Each call builds a new main window, so `MdiChildren.Single()` in a test sees only the child
    ''' window that test opened.
    ''' </summary>
    Private Shared Function ShownMainWindow() As MainDocumentForm
        Dim main As New MainDocumentForm()
        main.Show()
        Return main
    End Function

    <Fact>
    Public Sub NewStarFileOpensAStarWindowWithSixteenDirectionsAndSixSpeeds()
        Dim main As MainDocumentForm = ShownMainWindow()
        main.btnNewStarFile.PerformClick()

        Dim form As StarDataForm = DirectCast(main.MdiChildren.Single(), StarDataForm)
        Assert.Equal("New Star Data File 1", form.Text)
        ' Rows follow `EnumStarDirections`, clockwise from N. The `IsNewRow` filter drops the
        ' grid's blank add row, and cell 0 holds the direction code.
        Assert.Equal({"N", "NNE", "NE", "ENE", "E", "ESE", "SE", "SSE", "S", "SSW", "SW", "WSW", "W", "WNW", "NW", "NNW"},
                     form.dataGridA.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)))
        ' `Skip(1)` passes over the direction column. Only visible columns are counted because the
        ' grid holds more speed columns than the six in use; compare columns 9 and 10 in the next
        ' test.
        Assert.Equal({"0.7717", "2.572", "4.373", "6.945", "9.774", "11.83"},
                     form.dataGridA.Columns.Cast(Of DataGridViewColumn).Skip(1).Where(Function(c) c.Visible).Select(Function(c) c.HeaderText))
        ' Seven pages means the G page (`TabPage1`, see the G check box test) is present for a new
        ' star file.
        Assert.Equal(7, form.tabStabilityArray.TabPages.Count)
    End Sub

    <Fact>
    Public Sub EditsInTheStarWindowReachTheFile()
        Dim star As New StarDataFile()
        Using form As New StarDataForm(star)
            ' Row 3 is ENE because rows follow `EnumStarDirections`, and `BColumn2` lands on speed
            ' index 1, so grid columns are offset by one from speed indexes. The text is parsed
            ' into the model at once, with no save step.
            form.dataGridB.Rows(3).Cells("BColumn2").Value = "0.12345"
            Assert.Equal(0.12345, star.BStabilityArray.StabilityArrayData(EnumStarDirections.ENE, 1))

            ' With nine speeds, grid columns 1 to 9 show and column 10 stays hidden. Column 7, the
            ' seventh speed, has a zero initial speed (see `ValidateChecksTheLastSpeedInUse`), so
            ' its header asks for a value instead of showing one.
            form.WindSpeedCount.Value = 9
            Assert.Equal(9, star.WindSpeedCount)
            Assert.True(form.dataGridG.Columns(9).Visible)
            Assert.False(form.dataGridG.Columns(10).Visible)
            Assert.Equal("Enter Avg", form.dataGridA.Columns(7).HeaderText)
            ' Lowering the count hides column 7 in grid C as well, so the count governs every
            ' class grid, not only the one first checked.
            form.WindSpeedCount.Value = 6
            Assert.False(form.dataGridC.Columns(7).Visible)
        End Using
    End Sub

    <Fact>
    Public Sub GArrayCheckBoxDecidesWhetherGIsPartOfTheFile()
        Dim star As New StarDataFile()
        star.AStabilityArray.StabilityArrayData(0, 0) = 0.5
        star.GStabilityArray.StabilityArrayData(0, 0) = 0.5
        Using form As New StarDataForm(star)
            ' Unchecking G marks `GStabilityArray` not loaded, and the sum then leaves out G's
            ' 0.5. Rechecking brings the total back to 1.0, so unchecking keeps G's values rather
            ' than clearing them.
            form.chkGArray.Checked = False
            Assert.False(star.GStabilityArray.IsLoaded)
            Assert.Equal(0.5, star.CalculateSumAllFrequencies())
            Assert.DoesNotContain(form.TabPage1, form.tabStabilityArray.TabPages.Cast(Of TabPage))

            form.chkGArray.Checked = True
            Assert.True(star.GStabilityArray.IsLoaded)
            Assert.Equal(1.0, star.CalculateSumAllFrequencies())
            Assert.Contains(form.TabPage1, form.tabStabilityArray.TabPages.Cast(Of TabPage))
        End Using
    End Sub

    <Fact>
    Public Sub StarWindowSavesOnlyValidData()
        Dim star As New StarDataFile()
        star.AStabilityArray.StabilityArrayData(0, 0) = 1.0
        star.FStabilityArray.StabilityArrayData(4, 2) = -0.5
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".str")
        Using form As New StarDataForm(star)
            ' F row 4 is direction E at the third speed. The negative value makes `SaveFileAs`
            ' throw before anything is written, so no file appears.
            Dim ex As Exception = Assert.ThrowsAny(Of Exception)(Function() form.SaveFileAs(path))
            Assert.Equal("There is a negative value in a stability array.  Save Aborted.", ex.Message)
            Assert.False(IO.File.Exists(path))

            star.FStabilityArray.StabilityArrayData(4, 2) = 0.0
            ' A's single 1.0 now totals 1, so the save passes. `SaveFile` then works without a
            ' path argument because `SaveFileAs` has set it.
            Assert.True(form.SaveFileAs(path))
            Assert.False(form.IsChanged)
            Assert.True(form.IsLoaded)
            Assert.True(form.SaveFile())
        End Using
        IO.File.Delete(path)
    End Sub

    <Fact>
    Public Sub NewWindFileOpensAWindWindowWhoseDirectionsDoNotTotalOne()
        Dim main As MainDocumentForm = ShownMainWindow()
        main.btnNewWindFile.PerformClick()

        Dim form As WindDataForm = DirectCast(main.MdiChildren.Single(), WindDataForm)
        Assert.Equal("New Wind Data File 1", form.Text)
        Dim message As String = Nothing
        ' A new wind file has all-zero direction frequencies. `ValidateFile` still returns True,
        ' so a bad direction total is only a warning carried in the message.
        Assert.True(form.ValidateFile(message))
        Assert.Equal("Wind direction frequency direction did not total to 1", message)
    End Sub

    <Fact>
    Public Sub EditsInTheWindWindowChangeTheFileAndTheAverageShown()
        Dim wind As WindDataFile = WindDataFileTests.ValidWindFile()
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName() & ".wnd")
        ' The wind file is saved before the form opens and the file is deleted at once; only the
        ' in-memory object is used afterwards.
        Assert.True(wind.SaveFileAs(path))
        IO.File.Delete(path)
        Using form As New WindDataForm(wind)
            ' Each of the 16 directions has a frequency of 1/16 with class A at 3.5, so the
            ' average shown is 3.5, to five decimals.
            Assert.Equal("3.50000", form.txtUBAR.Text)
            Assert.False(form.IsChanged)
            form.gridDirectionFreq.Rows(0).Cells("colFrequency").Value = "0.5"
            Assert.Equal(0.5, wind.PERD(0))
            Assert.True(form.IsChanged)
            ' The average is the sum over directions of frequency times class share times speed.
            ' Direction N becomes 0.5 × 3.5 = 1.75, and the other 15 directions give 15/16 × 3.5 =
            ' 3.28125, for 5.03125 in all.
            Assert.Equal("5.03125", form.txtUBAR.Text)

            form.gridArithmaticAvg.Rows(0).Cells("colArithmaticN").Value = "7.00"
            Assert.Equal(7.0, wind.UDAV(0, 0))
            ' N's class A speed becomes 7: 0.5 × 7 = 3.5, plus 3.28125, gives 6.78125.
            Assert.Equal("6.78125", form.txtUBAR.Text)

            form.gridFrequency.Rows(0).Cells("colFrequencyA").Value = "0.25"
            Assert.Equal(0.25, wind.FRAW(0, 0))
            ' N's class A share becomes 0.25: 0.5 × 0.25 × 7 = 0.875, plus 3.28125, gives 4.15625.
            Assert.Equal("4.15625", form.txtUBAR.Text)
        End Using
    End Sub

    <Fact>
    Public Sub FileExitClosesTheMainWindow()
        Dim main As MainDocumentForm = ShownMainWindow()
        main.ExitToolStripMenuItem.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub
End Class
