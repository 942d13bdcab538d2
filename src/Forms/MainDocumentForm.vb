' Acts as the MDI container that creates, opens, saves, validates and converts star and wind data
' child windows. Each new or open action builds a Model data object, loads it from a file picked
' in a dialog when opening, wraps it in its matching child form and shows it under this form.
' Save, Save As, Validate and Convert work on the active child through IChildFormInterface, which
' GetChildFormInterface supplies. Problems are raised as exceptions and caught in the same
' routine, and their message is shown to the user. Toolbar buttons and menu items call the same
' private routines.
Namespace Forms
Public Class MainDocumentForm

    ''' <summary>
    ''' Raised once for every child window shown, whether new, opened or converted, but only
    ''' new-file titles display it, so numbers can skip: opening a wind file and then creating a
    ''' star file titles the star window New Star Data File 2.
    ''' </summary>
    Private m_ChildFormNumber As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Child windows are closed before the main form itself.
    ''' </summary>
    Private Sub EndProgram()
        CloseAllChildren()
        Close()
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        CloseAllChildren()
    End Sub

    Private Sub CloseAllChildren()
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    Private Sub StarDataFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StarDataFileToolStripMenuItem.Click
        NewStarFile()
    End Sub

    ''' <summary>
    ''' The star data object has no file behind it, so its title uses the counter instead of a path.
    ''' </summary>
    Private Sub NewStarFile()
        Dim newStarDataFile As Model.StarDataFile
        Dim newStarDataFileForm As StarDataForm

        newStarDataFile = New Model.StarDataFile

        newStarDataFileForm = New StarDataForm(newStarDataFile)

        newStarDataFileForm.MdiParent = Me
        m_ChildFormNumber += 1
        newStarDataFileForm.Text = "New Star Data File " & m_ChildFormNumber
        newStarDataFileForm.Show()
    End Sub
    Private Sub WindFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WindFileToolStripMenuItem.Click
        OpenWindFile()
    End Sub

    Private Sub OpenWindFile()
        Dim newWindDataFile As Model.WindDataFile
        Dim newWindDataFileForm As WindDataForm

        newWindDataFile = New Model.WindDataFile

        Dim OpenDLG As OpenFileDialog = New OpenFileDialog

        OpenDLG.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenDLG.Filter = "Wind Files (*.wnd)|*.wnd|All Files (*.*)|*.*"

        ' Nothing happens on Cancel. Inside the Try, a False from LoadFile becomes an exception,
        ' so a bad format and any error thrown while loading both end in the same message box with
        ' no window opened. The counter only advances once loading has succeeded.
        If OpenDLG.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Try
                Dim Filepath As String = OpenDLG.FileName

                If Not newWindDataFile.LoadFile(Filepath) Then
                    Throw New Exception("Please verify the wind file is of a proper format.")
                End If

                newWindDataFileForm = New WindDataForm(newWindDataFile)

                newWindDataFileForm.MdiParent = Me
                m_ChildFormNumber += 1
                ' Opened files are titled with the path held by the data object after loading, not
                ' with the counter.
                newWindDataFileForm.Text = "Wind Data File " & newWindDataFile.FilePath
                newWindDataFileForm.Show()
            Catch ex As Exception
                MsgBox("Problem loading the Wind File.  Following error returned: " & ex.Message)
            End Try
        End If
    End Sub

    Private Sub WindDataFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WindDataFileToolStripMenuItem.Click
        NewWindFile()
    End Sub

    Private Sub NewWindFile()
        Dim newWindDataFile As Model.WindDataFile
        Dim newWindDataFileForm As WindDataForm

        ' Same flow as NewStarFile: an empty wind data object with a counter-numbered title.
        newWindDataFile = New Model.WindDataFile

        newWindDataFileForm = New WindDataForm(newWindDataFile)

        newWindDataFileForm.MdiParent = Me
        m_ChildFormNumber += 1
        newWindDataFileForm.Text = "New Wind Data File " & m_ChildFormNumber
        newWindDataFileForm.Show()
    End Sub

    Private Sub StarDataFileToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StarDataFileToolStripMenuItem1.Click
        OpenStarFile()
    End Sub

    Private Sub OpenStarFile()
        Dim newStarDataFile As Model.StarDataFile
        Dim newStarDataFileForm As StarDataForm

        newStarDataFile = New Model.StarDataFile

        Dim OpenDLG As OpenFileDialog = New OpenFileDialog

        OpenDLG.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenDLG.Filter = "Star Files (*.str)|*.str|All Files (*.*)|*.*"

        If OpenDLG.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Try
                Dim Filepath As String = OpenDLG.FileName

                ' A False result is turned into an exception so it shares the catch below with
                ' load errors, and no star window is shown.
                If Not newStarDataFile.LoadFile(Filepath) Then
                    Throw New Exception("Please verify the star file is a valid format.")
                End If

                newStarDataFileForm = New StarDataForm(newStarDataFile)

                newStarDataFileForm.MdiParent = Me
                m_ChildFormNumber += 1
                newStarDataFileForm.Text = "Star Data File " & newStarDataFile.FilePath
                newStarDataFileForm.Show()
            Catch ex As Exception
                MsgBox("Problem loading the Star File.  Following error returned: " & ex.Message)
            End Try
        End If
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        SaveFile(sender, e)
    End Sub
    Private Sub SaveFile(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            Dim ChildForm As IChildFormInterface = GetChildFormInterface()

            ' When IsLoaded is False, the save goes to the Save As handler with the same sender
            ' and arguments. Otherwise a False from SaveFile becomes an error message.
            If Not ChildForm.IsLoaded Then
                SaveAsToolStripMenuItem_Click(sender, e)
            Else
                If Not ChildForm.SaveFile() Then
                    Throw New Exception("Save failed.  Can you write to that path?")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Function GetChildFormInterface() As IChildFormInterface
        Dim ChildForm As IChildFormInterface = Nothing

        ' Throws when no child window is active; every caller catches this and shows the message.
        If IsNothing(ActiveMdiChild) Then Throw New Exception("Please select a window before saving")
        ChildForm = TryCast(ActiveMdiChild, IChildFormInterface)
        If IsNothing(ActiveMdiChild) Then Throw New Exception("Tell the programmer his interface is wrong")

        Return ChildForm
    End Function

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Try
            Dim ChildForm As IChildFormInterface = GetChildFormInterface()

            ' On success the title is rebuilt from FormType and the child's new FilePath. A False
            ' result leaves the title as it was and shows nothing. A FormType other than the two
            ' known names raises an error only after the save has already happened.
            If ChildForm.SaveFileAs("") Then
                'Store New File Name
                If ChildForm.FormType = "StarDataForm" Then
                    ActiveMdiChild.Text = "Star Data File " & ChildForm.FilePath
                ElseIf ChildForm.FormType = "WindDataForm" Then
                    ActiveMdiChild.Text = "Wind Data File " & ChildForm.FilePath
                Else
                    Throw New Exception("Unknown child form being saved")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub ConvertStarToWindToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ConvertStarToWindToolStripMenuItem.Click

        ConvertStarToWind()

    End Sub

    Private Sub ConvertStarToWind()
        Try
            Dim ChildForm As IChildFormInterface = GetChildFormInterface()

            ' Only star windows can be converted, and FormType is compared as a plain string.
            If ChildForm.FormType <> "StarDataForm" Then
                Throw New Exception("Please select a star data file to convert.")
            End If

            ' The interface reference is converted to StarDataForm implicitly; this relies on the
            ' FormType check above matching the actual class.
            Dim StarForm As StarDataForm = ChildForm

            'ValidationMessage might contain important advise...consider saving
            Dim ValidationMessage As String = ""

            ' Or evaluates both sides, so Validate always runs before the length test. Any message
            ' left in ValidationMessage blocks conversion even when Validate returns True, and
            ' that message is appended to the error text.
            If Not StarForm.DataFile.Validate(ValidationMessage) Or ValidationMessage.Length > 0 Then
                Throw New Exception("Only valid star forms can be converted.  " & ValidationMessage)
            End If

            ' The wind data is built from the star window's data object; the star window stays
            ' open.
            Dim newWindDataFile As New Model.WindDataFile(StarForm.DataFile)
            ' Drops the last three characters of the star path and appends wnd, so C:\data\run.str
            ' becomes C:\data\run.wnd. A path shorter than three characters makes Substring throw,
            ' which is caught and reported as a cancelled conversion. Nothing is written to disk
            ' here.
            newWindDataFile.FilePath = StarForm.DataFile.FilePath.Substring(0, StarForm.DataFile.FilePath.Length - 3) & "wnd"

            Dim newWindDataFileForm As New WindDataForm(newWindDataFile)

            newWindDataFileForm.MdiParent = Me
            m_ChildFormNumber += 1
            newWindDataFileForm.Text = "New Wind Data File " & newWindDataFile.FilePath
            newWindDataFileForm.Show()

        Catch ex As Exception
            MsgBox("Conversion cancelled: " & ex.Message)
            Exit Sub
        End Try

    End Sub

    Private Sub btnEndProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEndProgram.Click, ExitToolStripMenuItem.Click
        EndProgram()
    End Sub

    Private Sub btnNewStarFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewStarFile.Click
        NewStarFile()
    End Sub

    Private Sub btnSaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveFile.Click
        SaveFile(sender, e)
    End Sub

    Private Sub btnOpenStarFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenStarFile.Click
        OpenStarFile()
    End Sub

    Private Sub btnConvertStarToWind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConvertStarToWind.Click
        ConvertStarToWind()
    End Sub

    Private Sub btnNewWindFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewWindFile.Click
        NewWindFile()
    End Sub

    Private Sub btnOpenWindFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenWindFile.Click
        OpenWindFile()
    End Sub

    ''' <summary>
    ''' For wind windows only the validate button is toggled; the convert button keeps its current
    ''' state.
    ''' </summary>
    Public Sub SetWindButtonStatus(ByVal enabled As Boolean)
        btnValidateFile.Enabled = enabled
    End Sub

    ''' <summary>
    ''' For star windows, conversion and validation are enabled or disabled together.
    ''' </summary>
    Public Sub SetStarButtonStatus(ByVal enabled As Boolean)
        btnConvertStarToWind.Enabled = enabled
        btnValidateFile.Enabled = enabled
    End Sub

    Private Sub btnValidateFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnValidateFile.Click

        ' Passed to the active child's ValidateFile, which can fill it with a description of any
        ' issues.
        Dim Issues As String = ""

        Try

            ' Any returned message counts as invalid, even when ValidateFile returns True. With no
            ' active window, the exception text from GetChildFormInterface is shown instead.
            If Not GetChildFormInterface.ValidateFile(Issues) Or Issues.Length > 0 Then
                MessageBox.Show("Form not valid with message: " & Issues)
            Else
                MessageBox.Show("Form is valid.")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
End Class
End Namespace
