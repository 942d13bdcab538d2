' An MDI child form that shows one wind data file in five grids and a UBAR text box, and writes
' user edits back into that file object. The constructor stores the file, builds the controls and
' then calls SetData to fill every grid. While grids are filled, _IsLoading is raised so the
' CellValueChanged handlers reach update methods that return at once. After loading, each grid's
' handler re-reads its whole grid into the model with Double.Parse; if that throws, it shows the
' message and reloads the grid from the model. Every edit sets _IsChanged, which a successful save
' clears and FormClosing checks before offering to save.
Namespace Forms
Friend Class WindDataForm
	Implements IChildFormInterface


	''' <summary>
	''' The setter only swaps the reference; it neither refills the grids nor resets _IsChanged.
	''' </summary>
	Public Property DataFile As Model.WindDataFile
		Get
			Return _DataFile
		End Get
		Set(value As Model.WindDataFile)
			_DataFile = value
		End Set
	End Property

	Private _DataFile As Model.WindDataFile
	''' <summary>
	''' Set True only at the end of the constructor; the Shown handler refuses to display a form
	''' without it.
	''' </summary>
	Private _Initialized As Boolean
	Private _IsChanged As Boolean
	''' <summary>
	''' Guards the Update* methods so that values written by the Load* methods are not parsed back
	''' into the model as user edits.
	''' </summary>
	Private _IsLoading As Boolean

#Region "Interface Implimentation"
	Public ReadOnly Property FilePath As String Implements IChildFormInterface.FilePath
		Get
			' Delegates to the model, so every interface property here needs DataFile to be set.
			Return _DataFile.FilePath
		End Get
	End Property

	Public ReadOnly Property IsChanged As Boolean Implements IChildFormInterface.IsChanged
		Get
			Return _IsChanged
		End Get
	End Property

	Public ReadOnly Property IsLoaded As Boolean Implements IChildFormInterface.IsLoaded
		Get
			' FormClosing uses this to choose between SaveFile and SaveFileAs with a path prompt.
			Return _DataFile.IsLoaded
		End Get
	End Property

	Public ReadOnly Property FormType As String Implements IChildFormInterface.FormType
		Get
			Return "WindDataForm"
		End Get
	End Property

	Public Function LoadFile(path As String) As Boolean Implements IChildFormInterface.LoadFile
		Return False
	End Function

	''' <summary>
	''' A failed validation throws with the model's message. A validation that passes but leaves a
	''' message is treated as warnings, and answering No throws, so callers see an exception rather
	''' than False. _IsChanged is cleared only when the model reports True.
	''' </summary>
	Public Function SaveFile() As Boolean Implements IChildFormInterface.SaveFile
		Dim message As String = ""
		'Validate the Data File
		If Not ValidateFile(message) Then
			Throw New Exception(message & "  Save Aborted.")
		End If

		'If there are messages, check to make sure the user wants to save.
		If message.Length > 0 Then
			If MessageBox.Show(message & "  Continue Saving?", "Continue Saving?", MessageBoxButtons.YesNo) = DialogResult.No Then
				Throw New Exception("Save Cancelled.")
			End If
		End If

		'Save the File
		Dim result As Boolean = _DataFile.SaveFile

		'If Save succeeded, update Changed.
		If result = True Then
			_IsChanged = False
		End If

		Return result
	End Function
	''' <summary>
	''' Runs the same validation and warning prompt as SaveFile. An empty path opens a save dialog,
	''' and cancelling that dialog returns False without throwing, unlike declining the warnings.
	''' </summary>
	Public Function SaveFileAs(newpath As String) As Boolean Implements IChildFormInterface.SaveFileAs
		Dim message As String = ""
		'Validate the Data File
		If Not ValidateFile(message) Then
			Throw New Exception(message & "  Save Aborted.")
		End If

		'If there are messages, check to make sure the user wants to save.
		If message.Length > 0 Then
			If MessageBox.Show(message & "  Continue Saving?", "Continue Saving?", MessageBoxButtons.YesNo) = DialogResult.No Then
				Throw New Exception("Save Cancelled.")
			End If
		End If

		'Check to see if we have been passed a path yet.
		If newpath.Length < 1 Then
			Dim dialog As New SaveFileDialog()
			dialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
			dialog.Filter = "Wind Files (*.wnd)|*.wnd|All Files (*.*)|*.*"

			'If the user selects OK, set the filename.
			'If they cancel, cancel the save.
			If dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
				newpath = dialog.FileName
			Else
				Return False
			End If
		End If


		'Save the File
		Dim result As Boolean = _DataFile.SaveFileAs(newpath)

		'If Save succeeded, update Changed.
		If result = True Then
			_IsChanged = False
		End If

		Return result
	End Function

	''' <summary>
	''' Turns a Nothing message into "" so the callers' message.Length checks work. The model's
	''' Validate result decides whether a save may go on.
	''' </summary>
	Public Function ValidateFile(ByRef message As String) As Boolean Implements IChildFormInterface.ValidateFile
		If message Is Nothing Then
			message = ""
		End If

		Return _DataFile.Validate(message)
	End Function
#End Region

#Region "Constructor"
	Public Sub New(ByRef dataFile As Model.WindDataFile)
		'Initialization Variables
		_Initialized = False
		_IsChanged = False
		_IsLoading = False

		'The InitializeComponent() call is required for Windows Forms designer support.
		'Set the flag that the sub is loading data, 
		'set the file to the object handed to the sub,
		'and the flag to mark that data is changing as the sub changes
		_IsLoading = True
		' A file that the model does not report as loaded is marked changed at once, so closing
		' the form will prompt to save it.
		Me.DataFile = dataFile
		If Not _DataFile.IsLoaded Then
			_IsChanged = True
		End If

		'Initialze the form
		InitializeComponent()

		'Set the is loading flag to false, indicating that this object is done lading and
		'Validation can now take place.  Set the Initialized flag,
		'so that the form won't get displayed if it wasn't able to be created completly
		_IsLoading = False
		_Initialized = True

		'Set the textboxes to contain the data from the DataFile object.
		Me.SetData()
	End Sub
#End Region

#Region "Set Data"
	Private Sub SetData()
		'Set the data in the grids
		Me.LoadDirectionFreq()
		Me.LoadHarmonicFreq()
		Me.LoadArithmaticAvg()
		Me.LoadFrequency()
		Me.LoadExtended()
		' UBAR is recalculated from the model before it is shown, rather than trusting a stored
		' value.
		Me.CalculateAndLoadUBAR()
	End Sub

	''' <summary>
	''' Existing rows are reused and more are added only when there are more keys than rows. Rows
	''' beyond the key count keep their old contents. Keys are made read-only, so edits can change
	''' only the values.
	''' </summary>
	Private Sub LoadExtended()
		Me._IsLoading = True
		Dim row As DataGridViewRow
		Dim index As Integer = 0
		For Each key As String In Me.DataFile.ExtendedAttributeKeys
			If index < Me.gridExtended.Rows.Count Then
				row = Me.gridExtended.Rows(index)
			Else
				row = Me.gridExtended.Rows(Me.gridExtended.Rows.Add())
			End If
			index += 1
			row.Cells.Item("colExtendedKey").Value = key
			row.Cells.Item("colExtendedKey").ReadOnly = True
			row.Cells.Item("colExtendedValue").Value = Me.DataFile.ExtendedValues.Item(key)
		Next
		Me._IsLoading = False
	End Sub

	Private Sub CalculateAndLoadUBAR()
		Me.DataFile.CalculateUBAR()
		Me.LoadUBAR()
	End Sub

	Private Sub LoadUBAR()
		' For example, 3.5 shows as "3.50000" and 12345.678 as "12345.67800".
		Dim format As String = "###0.00000"
		Me._IsLoading = True
		Me.txtUBAR.Text = Me.DataFile.UBAR.ToString(format)
		Me._IsLoading = False
	End Sub

	''' <summary>
	''' There are 16 direction rows and 7 stability columns. FRAW is indexed (stability, direction),
	''' so it is transposed against the grid layout.
	''' </summary>
	Private Sub LoadFrequency()
		Me._IsLoading = True
		Dim row As DataGridViewRow
		Dim format = "0.0000"

		For dir As Integer = 0 To 15
			If dir < Me.gridFrequency.Rows.Count Then
				row = Me.gridFrequency.Rows(dir)
			Else
				row = Me.gridFrequency.Rows(Me.gridFrequency.Rows.Add())
			End If

			For stab = 0 To 6
				'Set the values
				row.Cells.Item("colFrequencyDirection").Value = Modules.Helpers.GetWindDirectionString(CType(dir, Model.EnumWindDirections))
				row.Cells.Item("colFrequencyDirection").ReadOnly = True
				' For example, stab 0 and dir 3 fill row 3, in the column named "colFrequency"
				' plus the first entry of StabilityArrayList.
				row.Cells.Item("colFrequency" & Me.DataFile.StabilityArrayList(stab)).Value = Me.DataFile.FRAW(stab, dir).ToString(format)
			Next

		Next

		Me._IsLoading = False
	End Sub
	''' <summary>
	''' Rows are stabilities and columns are direction names, and UDAV uses the same (stability,
	''' direction) order as the grid.
	''' </summary>
	Private Sub LoadArithmaticAvg()
		Me._IsLoading = True
		Dim row As DataGridViewRow
		Dim format = "0.00"

		For stab = 0 To 6
			If stab < Me.gridArithmaticAvg.Rows.Count Then
				row = Me.gridArithmaticAvg.Rows(stab)
			Else
				row = Me.gridArithmaticAvg.Rows(Me.gridArithmaticAvg.Rows.Add())
			End If
			row.Cells.Item("colArithmaticStability").Value = Me.DataFile.StabilityArrayList.Item(stab)
			row.Cells.Item("colArithmaticStability").ReadOnly = True
			For dir As Integer = 0 To 15
				row.Cells.Item("colArithmatic" & Modules.Helpers.GetWindDirectionString(CType(dir, Model.EnumWindDirections))).Value = Me.DataFile.UDAV(stab, dir).ToString(format)
			Next
		Next
		Me._IsLoading = False
	End Sub

	''' <summary>
	''' Same layout as the arithmetic grid, but filled from UDCAT.
	''' </summary>
	Private Sub LoadHarmonicFreq()
		Me._IsLoading = True
		Dim row As DataGridViewRow
		Dim format = "0.00"

		For stab = 0 To 6
			If stab < Me.gridHarmonicAvg.Rows.Count Then
				row = Me.gridHarmonicAvg.Rows(stab)
			Else
				row = Me.gridHarmonicAvg.Rows(Me.gridHarmonicAvg.Rows.Add())
			End If
			row.Cells.Item("colHarmonicStability").Value = Me.DataFile.StabilityArrayList.Item(stab)
			row.Cells.Item("colHarmonicStability").ReadOnly = True
			For dir As Integer = 0 To 15
				row.Cells.Item("colHarmonic" & Modules.Helpers.GetWindDirectionString(CType(dir, Model.EnumWindDirections))).Value = Me.DataFile.UDCAT(stab, dir).ToString(format)
			Next
		Next
		Me._IsLoading = False
	End Sub

	Private Sub LoadDirectionFreq()
		Me._IsLoading = True
		Dim row As DataGridViewRow
		Dim format = "0.0000"

		For i = 0 To 15
			If i < Me.gridDirectionFreq.Rows.Count Then
				row = Me.gridDirectionFreq.Rows(i)
			Else
				row = Me.gridDirectionFreq.Rows(Me.gridDirectionFreq.Rows.Add())
			End If
			row.Cells.Item("colDirections").Value = Modules.Helpers.GetWindDirectionString(CType(i, Model.EnumWindDirections))
			row.Cells.Item("colDirections").ReadOnly = True
			' PERD holds one value per direction, with index i matching row i.
			row.Cells.Item("colFrequency").Value = Me.DataFile.PERD(i).ToString(format)
		Next

		Me._IsLoading = False
	End Sub

#End Region

#Region "Form Methods"
	Private Sub WindDataForm_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
		'Check to make sure that the form was initalized.  This check is to be sure that the form
		'gets properly initialzed in the calling class
		If Not Me._Initialized Then
			Me.Close()
			Throw New Exception("Tried to open a Wind Data File form without initializing it.")
		End If
	End Sub

	''' <summary>
	''' Yes saves the file, using a path prompt if the file is not yet loaded. Cancel keeps the form
	''' open, and No closes it without saving. Any exception, including a failed save, a validation
	''' error or declining the warnings, is shown and cancels the close.
	''' </summary>
	Private Sub WindDataForm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
		Try
			'Check if there are unsaved changes.
			If Me._IsChanged = True Then
				Dim result As DialogResult = MessageBox.Show("You have unsaved changes.  Would you like to save?", "Continue?", MessageBoxButtons.YesNoCancel)
				If result = Windows.Forms.DialogResult.Yes Then
					Dim saveResult As Boolean
					If Me._DataFile.IsLoaded Then
						saveResult = Me.SaveFile()
					Else
						saveResult = Me.SaveFileAs("")
					End If

					If saveResult = False Then
						Throw New Exception("Save failed; cancelling close event.")
					End If
				ElseIf result = Windows.Forms.DialogResult.Cancel Then
					e.Cancel = True
				End If

			End If
		Catch ex As Exception
			MsgBox(ex.Message)
			e.Cancel = True
		End Try
	End Sub
#End Region

#Region "Direction Freq Grid"
	''' <summary>
	''' The direction frequencies feed UBAR, so it is recalculated after a successful update.
	''' </summary>
	Private Sub gridDirectionFreq_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridDirectionFreq.CellValueChanged
		Try
			Me.UpdateDataFilePERD()
			Me.UpdateDataFileUBAR()
		Catch ex As Exception
			MsgBox(ex.Message & "  Edit reverted.")
			' PERD is written row by row, so rows before the one that failed to parse keep their
			' new values. The reload then reverts only the rows from the bad cell onward.
			Me.LoadDirectionFreq()
			Me.LoadUBAR()
		End Try
	End Sub

	''' <summary>
	''' Re-reads all 16 rows, not just the edited cell. An empty or non-numeric cell makes
	''' Double.Parse throw, which the caller turns into a revert.
	''' </summary>
	Private Sub UpdateDataFilePERD()
		If Me._IsLoading Then Return
		Me._IsChanged = True
		Dim strFreq As String

		'16 rows
		For i = 0 To 15
			strFreq = Me.gridDirectionFreq.Rows(i).Cells.Item("colFrequency").Value
			Me.DataFile.PERD(i) = Double.Parse(strFreq)
		Next

	End Sub

	''' <summary>
	''' Skipped during loading, because SetData already calls CalculateAndLoadUBAR once at the end.
	''' </summary>
	Private Sub UpdateDataFileUBAR()
		If Me._IsLoading Then Return
		Me.DataFile.CalculateUBAR()
		Me.LoadUBAR()
	End Sub
#End Region

#Region "Harmonic Average Grid"
	''' <summary>
	''' Unlike the other numeric grids, this handler does not recalculate UBAR after an edit.
	''' </summary>
	Private Sub gridHarmonicAvg_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridHarmonicAvg.CellValueChanged
		Try
			Me.UpdateDataFileHarmonicFreq()
		Catch ex As Exception
			MsgBox(ex.Message & "  Edit reverted.")
			Me.LoadHarmonicFreq()
		End Try
	End Sub

	Private Sub UpdateDataFileHarmonicFreq()
		If Me._IsLoading Then Return
		Me._IsChanged = True
		Dim row As DataGridViewRow

		Dim strFreq As String

		'7 rows
		For i = 0 To 6
			row = Me.gridHarmonicAvg.Rows(i)
			'16 cells
			For j = 0 To 15
				strFreq = row.Cells.Item("colHarmonic" & Modules.Helpers.GetWindDirectionString(CType(j, Model.EnumWindDirections))).Value
				' Grid row i is stability i and column j is direction j, matching UDCAT(stability,
				' direction).
				Me._DataFile.UDCAT(i, j) = Double.Parse(strFreq)
			Next
		Next

	End Sub

#End Region

#Region "Arithmatic Average Grid"
	''' <summary>
	''' An arithmetic-average edit changes UBAR, so it is recalculated, and on failure the grid and
	''' UBAR are both reloaded.
	''' </summary>
	Private Sub gridArithmaticAvg_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridArithmaticAvg.CellValueChanged
		Try
			Me.UpdateDataFileArithmaticAvg()
			Me.UpdateDataFileUBAR()
		Catch ex As Exception
			MsgBox(ex.Message & "  Edit reverted.")
			Me.LoadArithmaticAvg()
			Me.LoadUBAR()
		End Try
	End Sub

	Private Sub UpdateDataFileArithmaticAvg()
		If Me._IsLoading Then Return
		Me._IsChanged = True
		Dim row As DataGridViewRow

		Dim strFreq As String

		'7 rows
		For i = 0 To 6
			row = Me.gridArithmaticAvg.Rows(i)
			'16 cells
			For j = 0 To 15
				strFreq = row.Cells.Item("colArithmatic" & Modules.Helpers.GetWindDirectionString(CType(j, Model.EnumWindDirections))).Value
				' The same partial-write rule applies: cells parsed before a failure stay in UDAV.
				Me.DataFile.UDAV(i, j) = Double.Parse(strFreq)
			Next
		Next

	End Sub

#End Region

#Region "Frequency Grid"
	Private Sub gridFrequency_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridFrequency.CellValueChanged
		Try
			Me.UpdateDataFileFrequency()
			Me.UpdateDataFileUBAR()
		Catch ex As Exception
			MsgBox(ex.Message & "  Edit reverted.")
			Me.LoadFrequency()
			Me.LoadUBAR()
		End Try
	End Sub

	''' <summary>
	''' Grid rows here are directions, so the indexes are swapped when writing to FRAW(stability,
	''' direction).
	''' </summary>
	Private Sub UpdateDataFileFrequency()
		If Me._IsLoading Then Return
		Me._IsChanged = True
		Dim row As DataGridViewRow
		Dim strFreq As String

		'16 rows
		For i = 0 To 15
			row = Me.gridFrequency.Rows(i)
			'7 cells
			For j = 0 To 6
				strFreq = row.Cells.Item("colFrequency" & Me.DataFile.StabilityArrayList(j)).Value
				Me.DataFile.FRAW(j, i) = Double.Parse(strFreq)
			Next
		Next
	End Sub

#End Region

#Region "Extended Grid"
	Private Sub gridExtended_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridExtended.CellValueChanged
		Try
			Me.UpdateDataFileExtended()
		Catch ex As Exception
			MsgBox(ex.Message & "  Edit reverted.")
			Me.LoadExtended()
		End Try
	End Sub

	''' <summary>
	''' Writes every row back under its key as a string without parsing it. The key cells are
	''' read-only, so existing keys are only overwritten, never renamed.
	''' </summary>
	Private Sub UpdateDataFileExtended()
		If Me._IsLoading Then Return
		Me._IsChanged = True
		Dim key As String
		Dim value As String
		For Each r As DataGridViewRow In Me.gridExtended.Rows
			key = r.Cells.Item("colExtendedKey").Value
			value = r.Cells.Item("colExtendedValue").Value
			Me.DataFile.ExtendedValues(key) = value

		Next
	End Sub
#End Region

    Private Sub WindDataForm_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' This requires the form to be shown as an MDI child of MainDocumentForm; otherwise the
        ' cast or the call fails.
        DirectCast(Me.MdiParent, MainDocumentForm).SetWindButtonStatus(True)
    End Sub

    Private Sub WindDataForm_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        DirectCast(Me.MdiParent, MainDocumentForm).SetWindButtonStatus(False)
    End Sub

End Class
End Namespace
