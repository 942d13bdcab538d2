' Shows a star data file as seven editable 16-by-15 grids, one per stability array A to G, and
' keeps the grids and the underlying data file in sync in both directions. The constructor fills
' every grid from the file through LoadDataArray, and each grid's CellValueChanged handler then
' writes the whole grid back through UpdateDataFile. The shared _IsLoading flag stops those
' handlers and the checkbox and wind speed handlers from writing back while the form itself is
' filling controls. _IsChanged records unsaved edits; the save methods clear it and the closing
' handler checks it. Column visibility and header text follow the file's wind speed count and wind
' speed values.
Imports StarGet.Model
Imports StarGet.Modules
Namespace Forms
Public Class StarDataForm
    Implements IChildFormInterface
    ''' <summary>
    ''' The data file this form edits; every grid, header and save call reads from or writes to it.
    ''' </summary>
    Private _DataFile As Model.StarDataFile
    ''' <summary>
    ''' Set only as the last step of the data-file constructor and checked by the Shown handler.
    ''' </summary>
    Private _Initialized As Boolean = False
    ''' <summary>
    ''' True when the file holds edits that have not been saved; it starts True for a file that is
    ''' not yet loaded, so closing a new file prompts to save.
    ''' </summary>
    Private _IsChanged As Boolean = False
    ''' <summary>
    ''' While True, CellValueChanged and the other control handlers do not copy control values back
    ''' into the data file.
    ''' </summary>
    Private _IsLoading As Boolean = False
    Public ReadOnly Property DataFile As Model.StarDataFile
        Get
            Return _DataFile
        End Get
    End Property

    ''' <summary>
    ''' Sets _IsLoading before InitializeComponent so that cell and control events raised while the
    ''' designer and this code fill the form are ignored.
    ''' </summary>
    Public Sub New(ByRef oDataFile As Model.StarDataFile)

        _IsLoading = True
        _DataFile = oDataFile
        If Not _DataFile.IsLoaded Then _IsChanged = True
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        'Load data
        LoadDataArray(_DataFile.AStabilityArray, dataGridA, "A")
        ' Each call fills one grid from the matching stability array, using the letter as the
        ' prefix of that grid's column names.
        LoadDataArray(_DataFile.BStabilityArray, dataGridB, "B")
        LoadDataArray(_DataFile.CStabilityArray, dataGridC, "C")
        LoadDataArray(_DataFile.DStabilityArray, dataGridD, "D")
        LoadDataArray(_DataFile.EStabilityArray, dataGridE, "E")
        LoadDataArray(_DataFile.FStabilityArray, dataGridF, "F")
        ' Set while _IsLoading is still True, so WindSpeedCount_ValueChanged does not write this
        ' value back to the file.
        WindSpeedCount.Text = oDataFile.WindSpeedCount.ToString
        LoadDataArray(_DataFile.GStabilityArray, dataGridG, "G")

        ' The G array has its own IsLoaded flag that decides whether its tab is shown; the G tab
        ' must be the last page of tabStabilityArray.
        If _DataFile.GStabilityArray.IsLoaded Then 'Should the G Tab be visible?
            chkGArray.Checked = True

        Else
            ' Hiding moves the tab page into hiddenTabControl rather than discarding it, so
            ' chkGArray_CheckedChanged can move it back.
            Dim gTab As TabPage = tabStabilityArray.TabPages(tabStabilityArray.TabPages.Count - 1)
            hiddenTabControl.TabPages.Add(gTab)
            tabStabilityArray.TabPages.Remove(gTab)
            chkGArray.Checked = False
        End If

        ' Runs after the G tab state and checkbox are set, and sets both column visibility and
        ' column headers.
        SetColumnVisibility()

        _IsLoading = False
        _Initialized = True
    End Sub

    ''' <summary>
    ''' Only the data-file constructor sets _Initialized, so a form shown without it is closed and
    ''' an exception is raised.
    ''' </summary>
    Private Sub StarDataForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Not _Initialized Then
            Me.Close()
            Throw New Exception("Tried to open a Star Data File form without initializing it.")
        End If
    End Sub

    ''' <summary>
    ''' Writes the 16 direction rows by 15 wind speed columns of the array into the grid, adding
    ''' rows when the grid has fewer than 16. It saves and restores the caller's _IsLoading value so
    ''' that it can be called both during construction and from the revert path in the
    ''' CellValueChanged handlers without writing the cells straight back.
    ''' </summary>
    Private Sub LoadDataArray(ByRef oneArray As StabilityArray, ByRef oneDataGrid As DataGridView, ByVal columnPrefix As String)
        Dim wasLoading As Boolean = _IsLoading
        _IsLoading = True

        Dim directionIndex As Integer
        Dim dataRow As DataGridViewRow
        ' Five decimal places, so a stored 0.123456 is shown as 0.12346.
        Dim cellFormat As String = "0.00000"

        For directionIndex = 0 To 15
            If directionIndex < oneDataGrid.Rows.Count Then
                dataRow = oneDataGrid.Rows(directionIndex)
            Else
                dataRow = oneDataGrid.Rows(oneDataGrid.Rows.Add)
            End If
            ' Column 0 of each row holds the direction label and is read-only; data columns are
            ' named with the prefix plus Column1 to Column15.
            dataRow.Cells(columnPrefix & "Directions").Value = Helpers.GetStarDirectionString(directionIndex)
            dataRow.Cells(columnPrefix & "Directions").ReadOnly = True

            For windSpeedIndex = 0 To 14
                dataRow.Cells(columnPrefix & "Column" & (windSpeedIndex + 1).ToString).Value = oneArray.StabilityArrayData(directionIndex, windSpeedIndex).ToString(cellFormat)
            Next
        Next

        _IsLoading = wasLoading
    End Sub
    Public ReadOnly Property IsLoaded As Boolean Implements IChildFormInterface.IsLoaded
        Get
            Return _DataFile.IsLoaded
        End Get
    End Property

    Public ReadOnly Property FilePath As String Implements IChildFormInterface.FilePath
        Get
            Return _DataFile.FilePath
        End Get
    End Property

    Public ReadOnly Property IsChanged As Boolean Implements IChildFormInterface.IsChanged
        Get
            Return _IsChanged
        End Get
    End Property

    Public ReadOnly Property FormType As String Implements IChildFormInterface.FormType
        Get
            Return "StarDataForm"
        End Get
    End Property

    ''' <summary>
    ''' ValidateFile returning False aborts the save with an exception; True with a non-empty
    ''' message is treated as a warning that the user may accept or decline, and declining also
    ''' throws.
    ''' </summary>
    Public Function SaveFile() As Boolean Implements IChildFormInterface.SaveFile
        Dim message As String = ""

        If Not ValidateFile(message) Then
            Throw New Exception(message & "  Save Aborted.")
        ElseIf message.Length > 0 AndAlso MessageBox.Show(message & "  Continue Saving?", "Continue Saving?", MessageBoxButtons.YesNo) = DialogResult.No Then
            Throw New Exception("Save Cancelled.")
        End If

        ' _IsChanged is cleared only when the data file reports a successful save.
        Dim results As Boolean = _DataFile.SaveFile()
        If results Then _IsChanged = False

        Return results
    End Function

    Public Function LoadFile(path As String) As Boolean Implements IChildFormInterface.LoadFile
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' An empty path opens a Save dialog in the user's documents folder; cancelling that dialog
    ''' returns False without saving, which the closing handler treats as a failed save.
    ''' </summary>
    Public Function SaveFileAs(newpath As String) As Boolean Implements IChildFormInterface.SaveFileAs
        Dim message As String = ""

        If Not ValidateFile(message) Then
            Throw New Exception(message & "  Save Aborted.")
        ElseIf message.Length > 0 AndAlso MessageBox.Show(message & "  Continue Saving?", "Continue Saving?", MessageBoxButtons.YesNo) = DialogResult.No Then
            Throw New Exception("Save Cancelled.")
        End If

        If newpath.Length < 1 Then
            Dim fileDialog As New SaveFileDialog
            fileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            fileDialog.Filter = "Star Files (*.str)|*.str|All Files (*.*)|*.*"

            If fileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                newpath = fileDialog.FileName
            Else
                Return False
            End If
        End If

        ' The function name doubles as the result variable here.
        SaveFileAs = _DataFile.SaveFileAs(newpath)
        If SaveFileAs Then _IsChanged = False

        Return SaveFileAs
    End Function

    ''' <summary>
    ''' The message is passed by reference so the data file's Validate can fill it; a Nothing
    ''' message is turned into an empty string first.
    ''' </summary>
    Public Function ValidateFile(ByRef message As String) As Boolean Implements IChildFormInterface.ValidateFile
        If message Is Nothing Then message = ""
        Return _DataFile.Validate(message)
    End Function
#Region "Messy Data Grid Section"
    ''' <summary>
    ''' Any exception from copying the grid back, such as a cell that Double.Parse cannot read, is
    ''' shown to the user and the grid is refilled from the array, putting the cell back to the last
    ''' stored value.
    ''' </summary>
    Private Sub dataGridA_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dataGridA.CellValueChanged
        Try
            UpdateDataFile(_DataFile.AStabilityArray, dataGridA, "A")
        Catch error_ As Exception
            MsgBox(error_.Message & "  Edit reverted.")
            LoadDataArray(_DataFile.AStabilityArray, dataGridA, "A")
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing while _IsLoading is True. Otherwise it marks the file as changed and copies
    ''' every cell of the grid into the array, not only the edited one, so the grid must already
    ''' have all 16 rows and 15 data columns that LoadDataArray creates. A parse failure stops the
    ''' copy partway, leaving earlier cells written.
    ''' </summary>
    Private Sub UpdateDataFile(ByRef oneArray As StabilityArray, ByRef oneDataGrid As DataGridView, ByVal columnPrefix As String)
        If Not _IsLoading Then
            _IsChanged = True

            Dim directionIndex As Integer
            Dim dataRow As DataGridViewRow

            For directionIndex = 0 To 15
                dataRow = oneDataGrid.Rows(directionIndex)

                For windSpeedIndex = 0 To 14
                    oneArray.StabilityArrayData(directionIndex, windSpeedIndex) = Double.Parse(CStr(dataRow.Cells(columnPrefix & "Column" & (windSpeedIndex + 1).ToString).Value))
                Next
            Next
        End If

    End Sub

    Private Sub dataGridB_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dataGridB.CellValueChanged
        Try
            UpdateDataFile(_DataFile.BStabilityArray, dataGridB, "B")
        Catch error_ As Exception
            MsgBox(error_.Message & "  Edit reverted.")
            LoadDataArray(_DataFile.BStabilityArray, dataGridB, "B")
        End Try
    End Sub

    Private Sub dataGridC_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dataGridC.CellValueChanged
        Try
            UpdateDataFile(_DataFile.CStabilityArray, dataGridC, "C")
        Catch error_ As Exception
            MsgBox(error_.Message & "  Edit reverted.")
            LoadDataArray(_DataFile.CStabilityArray, dataGridC, "C")
        End Try
    End Sub

    Private Sub dataGridD_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dataGridD.CellValueChanged
        Try
            UpdateDataFile(_DataFile.DStabilityArray, dataGridD, "D")
        Catch error_ As Exception
            MsgBox(error_.Message & "  Edit reverted.")
            LoadDataArray(_DataFile.DStabilityArray, dataGridD, "D")
        End Try
    End Sub

    Private Sub dataGridE_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dataGridE.CellValueChanged
        Try
            UpdateDataFile(_DataFile.EStabilityArray, dataGridE, "E")
        Catch error_ As Exception
            MsgBox(error_.Message & "  Edit reverted.")
            LoadDataArray(_DataFile.EStabilityArray, dataGridE, "E")
        End Try
    End Sub

    Private Sub dataGridF_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dataGridF.CellValueChanged
        Try
            UpdateDataFile(_DataFile.FStabilityArray, dataGridF, "F")
        Catch error_ As Exception
            MsgBox(error_.Message & "  Edit reverted.")
            LoadDataArray(_DataFile.FStabilityArray, dataGridF, "F")
        End Try
    End Sub

    Private Sub dataGridG_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dataGridG.CellValueChanged
        Try
            UpdateDataFile(_DataFile.GStabilityArray, dataGridG, "G")
        Catch error_ As Exception
            MsgBox(error_.Message & "  Edit reverted.")
            LoadDataArray(_DataFile.GStabilityArray, dataGridG, "G")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Yes saves, using SaveFileAs with an empty path when the file has never been loaded so the
    ''' user picks a path; No closes without saving; Cancel keeps the form open. A failed or
    ''' cancelled save throws, and the catch below shows the message and cancels the close.
    ''' </summary>
    Private Sub StarDataForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If _IsChanged Then
                Dim hasSaved As Boolean
                Dim result As DialogResult = MessageBox.Show("You have unsaved changes.  Would you like to save?", "Continue?", MessageBoxButtons.YesNoCancel)
                If result = Windows.Forms.DialogResult.Yes Then
                    If _DataFile.IsLoaded Then
                        hasSaved = SaveFile()
                    Else
                        hasSaved = SaveFileAs("")
                    End If

                    If Not hasSaved Then
                        Throw New Exception("Save failed; cancelling close event.")
                    End If

                ElseIf result = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                End If
            End If

        Catch error_ As Exception
            MsgBox(error_.Message)
            e.Cancel = True
        End Try
    End Sub

    ''' <summary>
    ''' Ignored during loading. Otherwise it records the choice on the G array, then moves the G tab
    ''' between the last page of hiddenTabControl and the end of tabStabilityArray.
    ''' </summary>
    Private Sub chkGArray_CheckedChanged(sender As Object, e As EventArgs) Handles chkGArray.CheckedChanged
        If _IsLoading Then Exit Sub
        _DataFile.GStabilityArray.IsLoaded = chkGArray.Checked
        Dim GTab As TabPage

        If chkGArray.Checked Then
            GTab = hiddenTabControl.TabPages(hiddenTabControl.TabPages.Count - 1)
            tabStabilityArray.TabPages.Add(GTab)
            hiddenTabControl.TabPages.Remove(GTab)

        Else
            GTab = tabStabilityArray.TabPages(tabStabilityArray.TabPages.Count - 1)
            hiddenTabControl.TabPages.Add(GTab)
            tabStabilityArray.TabPages.Remove(GTab)
        End If
        SetColumnVisibility()

    End Sub

    ''' <summary>
    ''' Ignored during loading; otherwise it stores the new count on the data file and refreshes
    ''' which columns are shown.
    ''' </summary>
    Private Sub WindSpeedCount_ValueChanged(sender As Object, e As EventArgs) Handles WindSpeedCount.ValueChanged
        If _IsLoading Then Exit Sub
        _DataFile.WindSpeedCount = CInt(WindSpeedCount.Value)
        SetColumnVisibility()
    End Sub

    ''' <summary>
    ''' Grid column i holds wind speed i, because column 0 holds the directions. Columns above the
    ''' wind speed count are hidden and columns from 7 up to the count are shown; columns 1 to 6 are
    ''' not changed here. With a count of 10, columns 11 to 15 are hidden and 7 to 10 are shown.
    ''' </summary>
    Private Sub SetColumnVisibility()
        Dim i As Integer

        For i = _DataFile.WindSpeedCount + 1 To 15
            dataGridA.Columns(i).Visible = False
            dataGridB.Columns(i).Visible = False
            dataGridC.Columns(i).Visible = False
            dataGridD.Columns(i).Visible = False
            dataGridE.Columns(i).Visible = False
            dataGridF.Columns(i).Visible = False
            dataGridG.Columns(i).Visible = False
            If chkGArray.Checked Then dataGridG.Columns(i).Visible = False
        Next

        For i = 7 To _DataFile.WindSpeedCount
            dataGridA.Columns(i).Visible = True
            dataGridB.Columns(i).Visible = True
            dataGridC.Columns(i).Visible = True
            dataGridD.Columns(i).Visible = True
            dataGridE.Columns(i).Visible = True
            dataGridF.Columns(i).Visible = True
            dataGridG.Columns(i).Visible = True
            If chkGArray.Checked Then dataGridG.Columns(i).Visible = True

        Next

        SetAllColumnHeaders()
    End Sub

    ''' <summary>
    ''' Every grid gets the same headers, since all of them share the data file's WindSpeeds values.
    ''' </summary>
    Private Sub SetAllColumnHeaders()
        SetHeaderText(dataGridA)
        SetHeaderText(dataGridB)
        SetHeaderText(dataGridC)
        SetHeaderText(dataGridD)
        SetHeaderText(dataGridE)
        SetHeaderText(dataGridF)
        SetHeaderText(dataGridG)
    End Sub

    Private Sub SetHeaderText(ByRef inGrid As DataGridView)
        Dim tempCol As String
        Dim headerText As String = ""

        For index = 0 To 14
            ' G4 keeps at most four significant digits, so 3.14159 becomes 3.142; a wind speed of
            ' zero is shown as Enter Avg instead of 0.
            tempCol = _DataFile.WindSpeeds(index).ToString("G4")
            If tempCol = "0" Then
                headerText = "Enter Avg"
            Else
                headerText = tempCol
            End If
            inGrid.Columns(index + 1).HeaderText = headerText

        Next
    End Sub

    ''' <summary>
    ''' Keeps asking until the input is blank, numeric and not negative. Blank input leaves the wind
    ''' speed unchanged, and so does zero, because only a value above zero is stored and causes the
    ''' headers to be redrawn.
    ''' </summary>
    Private Sub SetNewAverageWindspeed(ByVal workingIndex As Integer)
        Dim inputCompleted As Boolean = False
        Dim returnString As String = ""
        Dim returnValue As Double = 0.0

        While Not inputCompleted
            returnString = InputBox("Please enter average windspeed in meters per second", "Enter average windspeed", _DataFile.WindSpeeds(workingIndex).ToString)

            If returnString = "" Then
                inputCompleted = True
            Else
                inputCompleted = Double.TryParse(returnString, returnValue)

                If Not inputCompleted Then
                    MsgBox("Please enter a numeric value")
                ElseIf returnValue < 0 Then
                    MsgBox("Please enter a positive value")
                    inputCompleted = False
                End If
            End If

        End While

        If returnString.Length > 0 And returnValue > 0 Then
            _DataFile.WindSpeeds(workingIndex) = returnValue
            SetAllColumnHeaders()
        End If

    End Sub

    Private Sub dataGridA_ColumnHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dataGridA.ColumnHeaderMouseDoubleClick
        Dim workingIndex As Integer = e.ColumnIndex - 1
        ' RowIndex is -1 for a header click; columnIndex minus one gives the wind speed index, so
        ' a double-click on the Directions column header is ignored.
        If e.RowIndex <> -1 Or workingIndex < 0 Or workingIndex > 15 Then Exit Sub

        SetNewAverageWindspeed(workingIndex)

    End Sub

    Private Sub dataGridB_ColumnHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dataGridB.ColumnHeaderMouseDoubleClick
        Dim workingIndex As Integer = e.ColumnIndex - 1
        If e.RowIndex <> -1 Or workingIndex < 0 Or workingIndex > 15 Then Exit Sub

        SetNewAverageWindspeed(workingIndex)

    End Sub


    Private Sub dataGridC_ColumnHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dataGridC.ColumnHeaderMouseDoubleClick
        Dim workingIndex As Integer = e.ColumnIndex - 1
        If e.RowIndex <> -1 Or workingIndex < 0 Or workingIndex > 15 Then Exit Sub

        SetNewAverageWindspeed(workingIndex)

    End Sub


    Private Sub dataGridD_ColumnHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dataGridD.ColumnHeaderMouseDoubleClick
        Dim workingIndex As Integer = e.ColumnIndex - 1
        If e.RowIndex <> -1 Or workingIndex < 0 Or workingIndex > 15 Then Exit Sub

        SetNewAverageWindspeed(workingIndex)

    End Sub

    Private Sub dataGridE_ColumnHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dataGridE.ColumnHeaderMouseDoubleClick
        Dim workingIndex As Integer = e.ColumnIndex - 1
        If e.RowIndex <> -1 Or workingIndex < 0 Or workingIndex > 15 Then Exit Sub

        SetNewAverageWindspeed(workingIndex)

    End Sub


    Private Sub dataGridF_ColumnHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dataGridF.ColumnHeaderMouseDoubleClick
        Dim workingIndex As Integer = e.ColumnIndex - 1
        If e.RowIndex <> -1 Or workingIndex < 0 Or workingIndex > 15 Then Exit Sub

        SetNewAverageWindspeed(workingIndex)

    End Sub
    Private Sub dataGridG_ColumnHeaderMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dataGridG.ColumnHeaderMouseDoubleClick
        Dim workingIndex As Integer = e.ColumnIndex - 1
        If e.RowIndex <> -1 Or workingIndex < 0 Or workingIndex > 15 Then Exit Sub

        SetNewAverageWindspeed(workingIndex)

    End Sub

    Private Sub StarDataForm_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Assumes the MDI parent is the main document form; activating this child enables its star
        ' button and deactivating disables it.
        Dim documentForm As MainDocumentForm = CType(MdiParent, MainDocumentForm)
        documentForm.SetStarButtonStatus(True)
    End Sub

    Private Sub StarDataForm_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        Dim documentForm As MainDocumentForm = CType(MdiParent, MainDocumentForm)
        documentForm.SetStarButtonStatus(False)
    End Sub
End Class
End Namespace
