Imports StarGet.Forms
Imports StarGet.Model

''' <summary>
''' Form tests need a display (the README runs them under xvfb-run); none of them reaches a message
''' box or a file dialog.
''' </summary>
Public Class FormTests
    <Fact>
    Public Sub GArrayCheckBoxDecidesWhetherGIsPartOfTheFile()
        Dim star As New StarDataFile()
        star.AStabilityArray.StabilityArrayData(0, 0) = 0.5
        star.GStabilityArray.StabilityArrayData(0, 0) = 0.5
        Using form As New StarDataForm(star)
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
    Public Sub FileExitClosesTheMainWindow()
        Dim main As New MainDocumentForm()
        main.Show()
        main.ExitToolStripMenuItem.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub
End Class
