Namespace Forms
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StarDataForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tabStabilityArray = New System.Windows.Forms.TabControl()
        Me.TabPageA = New System.Windows.Forms.TabPage()
        Me.dataGridA = New System.Windows.Forms.DataGridView()
        Me.ADirections = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPageB = New System.Windows.Forms.TabPage()
        Me.dataGridB = New System.Windows.Forms.DataGridView()
        Me.BDirections = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPageC = New System.Windows.Forms.TabPage()
        Me.dataGridC = New System.Windows.Forms.DataGridView()
        Me.CDirections = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPageD = New System.Windows.Forms.TabPage()
        Me.dataGridD = New System.Windows.Forms.DataGridView()
        Me.DDirections = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPageE = New System.Windows.Forms.TabPage()
        Me.dataGridE = New System.Windows.Forms.DataGridView()
        Me.EDirections = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPageF = New System.Windows.Forms.TabPage()
        Me.dataGridF = New System.Windows.Forms.DataGridView()
        Me.FDirections = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.dataGridG = New System.Windows.Forms.DataGridView()
        Me.GDirections = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.hiddenTabControl = New System.Windows.Forms.TabControl()
        Me.groupOtherControls = New System.Windows.Forms.GroupBox()
        Me.GroupDimensions = New System.Windows.Forms.GroupBox()
        Me.lblWindspeed = New System.Windows.Forms.Label()
        Me.WindSpeedCount = New System.Windows.Forms.NumericUpDown()
        Me.GroupGArray = New System.Windows.Forms.GroupBox()
        Me.chkGArray = New System.Windows.Forms.CheckBox()
        Me.tabStabilityArray.SuspendLayout()
        Me.TabPageA.SuspendLayout()
        CType(Me.dataGridA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageB.SuspendLayout()
        CType(Me.dataGridB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageC.SuspendLayout()
        CType(Me.dataGridC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageD.SuspendLayout()
        CType(Me.dataGridD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageE.SuspendLayout()
        CType(Me.dataGridE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageF.SuspendLayout()
        CType(Me.dataGridF, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.dataGridG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupOtherControls.SuspendLayout()
        Me.GroupDimensions.SuspendLayout()
        CType(Me.WindSpeedCount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupGArray.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabStabilityArray
        '
        Me.tabStabilityArray.Controls.Add(Me.TabPageA)
        Me.tabStabilityArray.Controls.Add(Me.TabPageB)
        Me.tabStabilityArray.Controls.Add(Me.TabPageC)
        Me.tabStabilityArray.Controls.Add(Me.TabPageD)
        Me.tabStabilityArray.Controls.Add(Me.TabPageE)
        Me.tabStabilityArray.Controls.Add(Me.TabPageF)
        Me.tabStabilityArray.Controls.Add(Me.TabPage1)
        Me.tabStabilityArray.Location = New System.Drawing.Point(0, 80)
        Me.tabStabilityArray.MinimumSize = New System.Drawing.Size(987, 728)
        Me.tabStabilityArray.Name = "tabStabilityArray"
        Me.tabStabilityArray.SelectedIndex = 0
        Me.tabStabilityArray.Size = New System.Drawing.Size(987, 728)
        Me.tabStabilityArray.TabIndex = 0
        '
        'TabPageA
        '
        Me.TabPageA.Controls.Add(Me.dataGridA)
        Me.TabPageA.Location = New System.Drawing.Point(4, 25)
        Me.TabPageA.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageA.Name = "TabPageA"
        Me.TabPageA.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageA.Size = New System.Drawing.Size(979, 699)
        Me.TabPageA.TabIndex = 0
        Me.TabPageA.Text = "A - Extremely Unstable"
        Me.TabPageA.UseVisualStyleBackColor = True
        '
        'dataGridA
        '
        Me.dataGridA.AllowUserToAddRows = False
        Me.dataGridA.AllowUserToDeleteRows = False
        Me.dataGridA.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.dataGridA.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridA.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ADirections, Me.AColumn1, Me.AColumn2, Me.AColumn3, Me.AColumn4, Me.AColumn5, Me.AColumn6, Me.AColumn7, Me.AColumn8, Me.AColumn9, Me.AColumn10, Me.AColumn11, Me.AColumn12, Me.AColumn13, Me.AColumn14, Me.AColumn15})
        Me.dataGridA.Location = New System.Drawing.Point(3, 3)
        Me.dataGridA.MinimumSize = New System.Drawing.Size(987, 692)
        Me.dataGridA.Name = "dataGridA"
        Me.dataGridA.RowTemplate.Height = 31
        Me.dataGridA.Size = New System.Drawing.Size(987, 692)
        Me.dataGridA.TabIndex = 0
        '
        'ADirections
        '
        Me.ADirections.HeaderText = "Directions"
        Me.ADirections.Name = "ADirections"
        Me.ADirections.ReadOnly = True
        Me.ADirections.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ADirections.Width = 60
        '
        'AColumn1
        '
        Me.AColumn1.HeaderText = "0.772"
        Me.AColumn1.Name = "AColumn1"
        Me.AColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AColumn1.Width = 80
        '
        'AColumn2
        '
        Me.AColumn2.HeaderText = "2.572"
        Me.AColumn2.Name = "AColumn2"
        Me.AColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AColumn2.Width = 80
        '
        'AColumn3
        '
        Me.AColumn3.HeaderText = "4.373"
        Me.AColumn3.Name = "AColumn3"
        Me.AColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AColumn3.Width = 80
        '
        'AColumn4
        '
        Me.AColumn4.HeaderText = "6.945"
        Me.AColumn4.Name = "AColumn4"
        Me.AColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AColumn4.Width = 80
        '
        'AColumn5
        '
        Me.AColumn5.HeaderText = "9.774"
        Me.AColumn5.Name = "AColumn5"
        Me.AColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AColumn5.Width = 80
        '
        'AColumn6
        '
        Me.AColumn6.HeaderText = "11.83"
        Me.AColumn6.Name = "AColumn6"
        Me.AColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AColumn6.Width = 80
        '
        'AColumn7
        '
        Me.AColumn7.HeaderText = "Enter Avg"
        Me.AColumn7.Name = "AColumn7"
        '
        'AColumn8
        '
        Me.AColumn8.HeaderText = "Enter Avg"
        Me.AColumn8.Name = "AColumn8"
        '
        'AColumn9
        '
        Me.AColumn9.HeaderText = "Enter Avg"
        Me.AColumn9.Name = "AColumn9"
        '
        'AColumn10
        '
        Me.AColumn10.HeaderText = "Enter Avg"
        Me.AColumn10.Name = "AColumn10"
        '
        'AColumn11
        '
        Me.AColumn11.HeaderText = "Enter Avg"
        Me.AColumn11.Name = "AColumn11"
        '
        'AColumn12
        '
        Me.AColumn12.HeaderText = "Enter Avg"
        Me.AColumn12.Name = "AColumn12"
        '
        'AColumn13
        '
        Me.AColumn13.HeaderText = "Enter Avg"
        Me.AColumn13.Name = "AColumn13"
        '
        'AColumn14
        '
        Me.AColumn14.HeaderText = "Enter Avg"
        Me.AColumn14.Name = "AColumn14"
        '
        'AColumn15
        '
        Me.AColumn15.HeaderText = "Enter Avg"
        Me.AColumn15.Name = "AColumn15"
        '
        'TabPageB
        '
        Me.TabPageB.Controls.Add(Me.dataGridB)
        Me.TabPageB.Location = New System.Drawing.Point(4, 25)
        Me.TabPageB.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageB.Name = "TabPageB"
        Me.TabPageB.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageB.Size = New System.Drawing.Size(979, 699)
        Me.TabPageB.TabIndex = 1
        Me.TabPageB.Text = "B - Moderately Unstable"
        Me.TabPageB.UseVisualStyleBackColor = True
        '
        'dataGridB
        '
        Me.dataGridB.AllowUserToAddRows = False
        Me.dataGridB.AllowUserToDeleteRows = False
        Me.dataGridB.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.dataGridB.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridB.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BDirections, Me.BColumn1, Me.BColumn2, Me.BColumn3, Me.BColumn4, Me.BColumn5, Me.BColumn6, Me.BColumn7, Me.BColumn8, Me.BColumn9, Me.BColumn10, Me.BColumn11, Me.BColumn12, Me.BColumn13, Me.BColumn14, Me.BColumn15})
        Me.dataGridB.Location = New System.Drawing.Point(3, 3)
        Me.dataGridB.MinimumSize = New System.Drawing.Size(987, 692)
        Me.dataGridB.Name = "dataGridB"
        Me.dataGridB.RowTemplate.Height = 31
        Me.dataGridB.Size = New System.Drawing.Size(987, 692)
        Me.dataGridB.TabIndex = 1
        '
        'BDirections
        '
        Me.BDirections.HeaderText = "Directions"
        Me.BDirections.Name = "BDirections"
        Me.BDirections.ReadOnly = True
        Me.BDirections.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BDirections.Width = 60
        '
        'BColumn1
        '
        Me.BColumn1.HeaderText = "0.772"
        Me.BColumn1.Name = "BColumn1"
        Me.BColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BColumn1.Width = 80
        '
        'BColumn2
        '
        Me.BColumn2.HeaderText = "2.572"
        Me.BColumn2.Name = "BColumn2"
        Me.BColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BColumn2.Width = 80
        '
        'BColumn3
        '
        Me.BColumn3.HeaderText = "4.373"
        Me.BColumn3.Name = "BColumn3"
        Me.BColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BColumn3.Width = 80
        '
        'BColumn4
        '
        Me.BColumn4.HeaderText = "6.945"
        Me.BColumn4.Name = "BColumn4"
        Me.BColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BColumn4.Width = 80
        '
        'BColumn5
        '
        Me.BColumn5.HeaderText = "9.774"
        Me.BColumn5.Name = "BColumn5"
        Me.BColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BColumn5.Width = 80
        '
        'BColumn6
        '
        Me.BColumn6.HeaderText = "11.83"
        Me.BColumn6.Name = "BColumn6"
        Me.BColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BColumn6.Width = 80
        '
        'BColumn7
        '
        Me.BColumn7.HeaderText = "Enter Avg"
        Me.BColumn7.Name = "BColumn7"
        '
        'BColumn8
        '
        Me.BColumn8.HeaderText = "Enter Avg"
        Me.BColumn8.Name = "BColumn8"
        '
        'BColumn9
        '
        Me.BColumn9.HeaderText = "Enter Avg"
        Me.BColumn9.Name = "BColumn9"
        '
        'BColumn10
        '
        Me.BColumn10.HeaderText = "Enter Avg"
        Me.BColumn10.Name = "BColumn10"
        '
        'BColumn11
        '
        Me.BColumn11.HeaderText = "Enter Avg"
        Me.BColumn11.Name = "BColumn11"
        '
        'BColumn12
        '
        Me.BColumn12.HeaderText = "Enter Avg"
        Me.BColumn12.Name = "BColumn12"
        '
        'BColumn13
        '
        Me.BColumn13.HeaderText = "Enter Avg"
        Me.BColumn13.Name = "BColumn13"
        '
        'BColumn14
        '
        Me.BColumn14.HeaderText = "Enter Avg"
        Me.BColumn14.Name = "BColumn14"
        '
        'BColumn15
        '
        Me.BColumn15.HeaderText = "Enter Avg"
        Me.BColumn15.Name = "BColumn15"
        '
        'TabPageC
        '
        Me.TabPageC.Controls.Add(Me.dataGridC)
        Me.TabPageC.Location = New System.Drawing.Point(4, 25)
        Me.TabPageC.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageC.Name = "TabPageC"
        Me.TabPageC.Size = New System.Drawing.Size(979, 699)
        Me.TabPageC.TabIndex = 2
        Me.TabPageC.Text = "C - Slightly Unstable"
        Me.TabPageC.UseVisualStyleBackColor = True
        '
        'dataGridC
        '
        Me.dataGridC.AllowUserToAddRows = False
        Me.dataGridC.AllowUserToDeleteRows = False
        Me.dataGridC.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.dataGridC.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridC.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CDirections, Me.CColumn1, Me.CColumn2, Me.CColumn3, Me.CColumn4, Me.CColumn5, Me.CColumn6, Me.CColumn7, Me.CColumn8, Me.CColumn9, Me.CColumn10, Me.CColumn11, Me.CColumn12, Me.CColumn13, Me.CColumn14, Me.CColumn15})
        Me.dataGridC.Location = New System.Drawing.Point(3, 3)
        Me.dataGridC.MinimumSize = New System.Drawing.Size(987, 692)
        Me.dataGridC.Name = "dataGridC"
        Me.dataGridC.RowTemplate.Height = 31
        Me.dataGridC.Size = New System.Drawing.Size(987, 692)
        Me.dataGridC.TabIndex = 1
        '
        'CDirections
        '
        Me.CDirections.HeaderText = "Directions"
        Me.CDirections.Name = "CDirections"
        Me.CDirections.ReadOnly = True
        Me.CDirections.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CDirections.Width = 60
        '
        'CColumn1
        '
        Me.CColumn1.HeaderText = "0.772"
        Me.CColumn1.Name = "CColumn1"
        Me.CColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CColumn1.Width = 80
        '
        'CColumn2
        '
        Me.CColumn2.HeaderText = "2.572"
        Me.CColumn2.Name = "CColumn2"
        Me.CColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CColumn2.Width = 80
        '
        'CColumn3
        '
        Me.CColumn3.HeaderText = "4.373"
        Me.CColumn3.Name = "CColumn3"
        Me.CColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CColumn3.Width = 80
        '
        'CColumn4
        '
        Me.CColumn4.HeaderText = "6.945"
        Me.CColumn4.Name = "CColumn4"
        Me.CColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CColumn4.Width = 80
        '
        'CColumn5
        '
        Me.CColumn5.HeaderText = "9.774"
        Me.CColumn5.Name = "CColumn5"
        Me.CColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CColumn5.Width = 80
        '
        'CColumn6
        '
        Me.CColumn6.HeaderText = "11.83"
        Me.CColumn6.Name = "CColumn6"
        Me.CColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.CColumn6.Width = 80
        '
        'CColumn7
        '
        Me.CColumn7.HeaderText = "Enter Avg"
        Me.CColumn7.Name = "CColumn7"
        '
        'CColumn8
        '
        Me.CColumn8.HeaderText = "Enter Avg"
        Me.CColumn8.Name = "CColumn8"
        '
        'CColumn9
        '
        Me.CColumn9.HeaderText = "Enter Avg"
        Me.CColumn9.Name = "CColumn9"
        '
        'CColumn10
        '
        Me.CColumn10.HeaderText = "Enter Avg"
        Me.CColumn10.Name = "CColumn10"
        '
        'CColumn11
        '
        Me.CColumn11.HeaderText = "Enter Avg"
        Me.CColumn11.Name = "CColumn11"
        '
        'CColumn12
        '
        Me.CColumn12.HeaderText = "Enter Avg"
        Me.CColumn12.Name = "CColumn12"
        '
        'CColumn13
        '
        Me.CColumn13.HeaderText = "Enter Avg"
        Me.CColumn13.Name = "CColumn13"
        '
        'CColumn14
        '
        Me.CColumn14.HeaderText = "Enter Avg"
        Me.CColumn14.Name = "CColumn14"
        '
        'CColumn15
        '
        Me.CColumn15.HeaderText = "Enter Avg"
        Me.CColumn15.Name = "CColumn15"
        '
        'TabPageD
        '
        Me.TabPageD.Controls.Add(Me.dataGridD)
        Me.TabPageD.Location = New System.Drawing.Point(4, 25)
        Me.TabPageD.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageD.Name = "TabPageD"
        Me.TabPageD.Size = New System.Drawing.Size(979, 699)
        Me.TabPageD.TabIndex = 3
        Me.TabPageD.Text = "D - Neutral"
        Me.TabPageD.UseVisualStyleBackColor = True
        '
        'dataGridD
        '
        Me.dataGridD.AllowUserToAddRows = False
        Me.dataGridD.AllowUserToDeleteRows = False
        Me.dataGridD.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.dataGridD.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridD.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DDirections, Me.DColumn1, Me.DColumn2, Me.DColumn3, Me.DColumn4, Me.DColumn5, Me.DColumn6, Me.DColumn7, Me.DColumn8, Me.DColumn9, Me.DColumn10, Me.DColumn11, Me.DColumn12, Me.DColumn13, Me.DColumn14, Me.DColumn15})
        Me.dataGridD.Location = New System.Drawing.Point(3, 3)
        Me.dataGridD.MaximumSize = New System.Drawing.Size(987, 692)
        Me.dataGridD.Name = "dataGridD"
        Me.dataGridD.RowTemplate.Height = 31
        Me.dataGridD.Size = New System.Drawing.Size(987, 692)
        Me.dataGridD.TabIndex = 1
        '
        'DDirections
        '
        Me.DDirections.HeaderText = "Directions"
        Me.DDirections.Name = "DDirections"
        Me.DDirections.ReadOnly = True
        Me.DDirections.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DDirections.Width = 60
        '
        'DColumn1
        '
        Me.DColumn1.HeaderText = "0.772"
        Me.DColumn1.Name = "DColumn1"
        Me.DColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DColumn1.Width = 80
        '
        'DColumn2
        '
        Me.DColumn2.HeaderText = "2.572"
        Me.DColumn2.Name = "DColumn2"
        Me.DColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DColumn2.Width = 80
        '
        'DColumn3
        '
        Me.DColumn3.HeaderText = "4.373"
        Me.DColumn3.Name = "DColumn3"
        Me.DColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DColumn3.Width = 80
        '
        'DColumn4
        '
        Me.DColumn4.HeaderText = "6.945"
        Me.DColumn4.Name = "DColumn4"
        Me.DColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DColumn4.Width = 80
        '
        'DColumn5
        '
        Me.DColumn5.HeaderText = "9.774"
        Me.DColumn5.Name = "DColumn5"
        Me.DColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DColumn5.Width = 80
        '
        'DColumn6
        '
        Me.DColumn6.HeaderText = "11.83"
        Me.DColumn6.Name = "DColumn6"
        Me.DColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DColumn6.Width = 80
        '
        'DColumn7
        '
        Me.DColumn7.HeaderText = "Enter Avg"
        Me.DColumn7.Name = "DColumn7"
        '
        'DColumn8
        '
        Me.DColumn8.HeaderText = "Enter Avg"
        Me.DColumn8.Name = "DColumn8"
        '
        'DColumn9
        '
        Me.DColumn9.HeaderText = "Enter Avg"
        Me.DColumn9.Name = "DColumn9"
        '
        'DColumn10
        '
        Me.DColumn10.HeaderText = "Enter Avg"
        Me.DColumn10.Name = "DColumn10"
        '
        'DColumn11
        '
        Me.DColumn11.HeaderText = "Enter Avg"
        Me.DColumn11.Name = "DColumn11"
        '
        'DColumn12
        '
        Me.DColumn12.HeaderText = "Enter Avg"
        Me.DColumn12.Name = "DColumn12"
        '
        'DColumn13
        '
        Me.DColumn13.HeaderText = "Enter Avg"
        Me.DColumn13.Name = "DColumn13"
        '
        'DColumn14
        '
        Me.DColumn14.HeaderText = "Enter Avg"
        Me.DColumn14.Name = "DColumn14"
        '
        'DColumn15
        '
        Me.DColumn15.HeaderText = "Enter Avg"
        Me.DColumn15.Name = "DColumn15"
        '
        'TabPageE
        '
        Me.TabPageE.Controls.Add(Me.dataGridE)
        Me.TabPageE.Location = New System.Drawing.Point(4, 25)
        Me.TabPageE.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageE.Name = "TabPageE"
        Me.TabPageE.Size = New System.Drawing.Size(979, 699)
        Me.TabPageE.TabIndex = 4
        Me.TabPageE.Text = "E - Slightly Stable"
        Me.TabPageE.UseVisualStyleBackColor = True
        '
        'dataGridE
        '
        Me.dataGridE.AllowUserToAddRows = False
        Me.dataGridE.AllowUserToDeleteRows = False
        Me.dataGridE.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.dataGridE.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridE.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EDirections, Me.EColumn1, Me.EColumn2, Me.EColumn3, Me.EColumn4, Me.EColumn5, Me.EColumn6, Me.EColumn7, Me.EColumn8, Me.EColumn9, Me.EColumn10, Me.EColumn11, Me.EColumn12, Me.EColumn13, Me.EColumn14, Me.EColumn15})
        Me.dataGridE.Location = New System.Drawing.Point(3, 3)
        Me.dataGridE.MinimumSize = New System.Drawing.Size(987, 692)
        Me.dataGridE.Name = "dataGridE"
        Me.dataGridE.RowTemplate.Height = 31
        Me.dataGridE.Size = New System.Drawing.Size(987, 692)
        Me.dataGridE.TabIndex = 1
        '
        'EDirections
        '
        Me.EDirections.HeaderText = "Directions"
        Me.EDirections.Name = "EDirections"
        Me.EDirections.ReadOnly = True
        Me.EDirections.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.EDirections.Width = 60
        '
        'EColumn1
        '
        Me.EColumn1.HeaderText = "0.772"
        Me.EColumn1.Name = "EColumn1"
        Me.EColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.EColumn1.Width = 80
        '
        'EColumn2
        '
        Me.EColumn2.HeaderText = "2.572"
        Me.EColumn2.Name = "EColumn2"
        Me.EColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.EColumn2.Width = 80
        '
        'EColumn3
        '
        Me.EColumn3.HeaderText = "4.373"
        Me.EColumn3.Name = "EColumn3"
        Me.EColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.EColumn3.Width = 80
        '
        'EColumn4
        '
        Me.EColumn4.HeaderText = "6.945"
        Me.EColumn4.Name = "EColumn4"
        Me.EColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.EColumn4.Width = 80
        '
        'EColumn5
        '
        Me.EColumn5.HeaderText = "9.774"
        Me.EColumn5.Name = "EColumn5"
        Me.EColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.EColumn5.Width = 80
        '
        'EColumn6
        '
        Me.EColumn6.HeaderText = "11.83"
        Me.EColumn6.Name = "EColumn6"
        Me.EColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.EColumn6.Width = 80
        '
        'EColumn7
        '
        Me.EColumn7.HeaderText = "Enter Avg"
        Me.EColumn7.Name = "EColumn7"
        '
        'EColumn8
        '
        Me.EColumn8.HeaderText = "Enter Avg"
        Me.EColumn8.Name = "EColumn8"
        '
        'EColumn9
        '
        Me.EColumn9.HeaderText = "Enter Avg"
        Me.EColumn9.Name = "EColumn9"
        '
        'EColumn10
        '
        Me.EColumn10.HeaderText = "Enter Avg"
        Me.EColumn10.Name = "EColumn10"
        '
        'EColumn11
        '
        Me.EColumn11.HeaderText = "Enter Avg"
        Me.EColumn11.Name = "EColumn11"
        '
        'EColumn12
        '
        Me.EColumn12.HeaderText = "Enter Avg"
        Me.EColumn12.Name = "EColumn12"
        '
        'EColumn13
        '
        Me.EColumn13.HeaderText = "Enter Avg"
        Me.EColumn13.Name = "EColumn13"
        '
        'EColumn14
        '
        Me.EColumn14.HeaderText = "Enter Avg"
        Me.EColumn14.Name = "EColumn14"
        '
        'EColumn15
        '
        Me.EColumn15.HeaderText = "Enter Avg"
        Me.EColumn15.Name = "EColumn15"
        '
        'TabPageF
        '
        Me.TabPageF.Controls.Add(Me.dataGridF)
        Me.TabPageF.Location = New System.Drawing.Point(4, 25)
        Me.TabPageF.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPageF.Name = "TabPageF"
        Me.TabPageF.Size = New System.Drawing.Size(979, 699)
        Me.TabPageF.TabIndex = 5
        Me.TabPageF.Text = "F - Moderately Stable"
        Me.TabPageF.UseVisualStyleBackColor = True
        '
        'dataGridF
        '
        Me.dataGridF.AllowUserToAddRows = False
        Me.dataGridF.AllowUserToDeleteRows = False
        Me.dataGridF.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.dataGridF.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridF.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FDirections, Me.FColumn1, Me.FColumn2, Me.FColumn3, Me.FColumn4, Me.FColumn5, Me.FColumn6, Me.FColumn7, Me.FColumn8, Me.FColumn9, Me.FColumn10, Me.FColumn11, Me.FColumn12, Me.FColumn13, Me.FColumn14, Me.FColumn15})
        Me.dataGridF.Location = New System.Drawing.Point(3, 3)
        Me.dataGridF.MinimumSize = New System.Drawing.Size(987, 692)
        Me.dataGridF.Name = "dataGridF"
        Me.dataGridF.RowTemplate.Height = 31
        Me.dataGridF.Size = New System.Drawing.Size(987, 692)
        Me.dataGridF.TabIndex = 1
        '
        'FDirections
        '
        Me.FDirections.HeaderText = "Directions"
        Me.FDirections.Name = "FDirections"
        Me.FDirections.ReadOnly = True
        Me.FDirections.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FDirections.Width = 60
        '
        'FColumn1
        '
        Me.FColumn1.HeaderText = "0.772"
        Me.FColumn1.Name = "FColumn1"
        Me.FColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FColumn1.Width = 80
        '
        'FColumn2
        '
        Me.FColumn2.HeaderText = "2.572"
        Me.FColumn2.Name = "FColumn2"
        Me.FColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FColumn2.Width = 80
        '
        'FColumn3
        '
        Me.FColumn3.HeaderText = "4.373"
        Me.FColumn3.Name = "FColumn3"
        Me.FColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FColumn3.Width = 80
        '
        'FColumn4
        '
        Me.FColumn4.HeaderText = "6.945"
        Me.FColumn4.Name = "FColumn4"
        Me.FColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FColumn4.Width = 80
        '
        'FColumn5
        '
        Me.FColumn5.HeaderText = "9.774"
        Me.FColumn5.Name = "FColumn5"
        Me.FColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FColumn5.Width = 80
        '
        'FColumn6
        '
        Me.FColumn6.HeaderText = "11.83"
        Me.FColumn6.Name = "FColumn6"
        Me.FColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.FColumn6.Width = 80
        '
        'FColumn7
        '
        Me.FColumn7.HeaderText = "Enter Avg"
        Me.FColumn7.Name = "FColumn7"
        '
        'FColumn8
        '
        Me.FColumn8.HeaderText = "Enter Avg"
        Me.FColumn8.Name = "FColumn8"
        '
        'FColumn9
        '
        Me.FColumn9.HeaderText = "Enter Avg"
        Me.FColumn9.Name = "FColumn9"
        '
        'FColumn10
        '
        Me.FColumn10.HeaderText = "Enter Avg"
        Me.FColumn10.Name = "FColumn10"
        '
        'FColumn11
        '
        Me.FColumn11.HeaderText = "Enter Avg"
        Me.FColumn11.Name = "FColumn11"
        '
        'FColumn12
        '
        Me.FColumn12.HeaderText = "Enter Avg"
        Me.FColumn12.Name = "FColumn12"
        '
        'FColumn13
        '
        Me.FColumn13.HeaderText = "Enter Avg"
        Me.FColumn13.Name = "FColumn13"
        '
        'FColumn14
        '
        Me.FColumn14.HeaderText = "Enter Avg"
        Me.FColumn14.Name = "FColumn14"
        '
        'FColumn15
        '
        Me.FColumn15.HeaderText = "Enter Avg"
        Me.FColumn15.Name = "FColumn15"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dataGridG)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage1.Size = New System.Drawing.Size(979, 699)
        Me.TabPage1.TabIndex = 6
        Me.TabPage1.Text = "G - Stable"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dataGridG
        '
        Me.dataGridG.AllowUserToAddRows = False
        Me.dataGridG.AllowUserToDeleteRows = False
        Me.dataGridG.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.dataGridG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridG.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.GDirections, Me.GColumn1, Me.GColumn2, Me.GColumn3, Me.GColumn4, Me.GColumn5, Me.GColumn6, Me.GColumn7, Me.GColumn8, Me.GColumn9, Me.GColumn10, Me.GColumn11, Me.GColumn12, Me.GColumn13, Me.GColumn14, Me.GColumn15})
        Me.dataGridG.Location = New System.Drawing.Point(3, 3)
        Me.dataGridG.MinimumSize = New System.Drawing.Size(987, 692)
        Me.dataGridG.Name = "dataGridG"
        Me.dataGridG.RowTemplate.Height = 31
        Me.dataGridG.Size = New System.Drawing.Size(987, 692)
        Me.dataGridG.TabIndex = 2
        '
        'GDirections
        '
        Me.GDirections.HeaderText = "Directions"
        Me.GDirections.Name = "GDirections"
        Me.GDirections.ReadOnly = True
        Me.GDirections.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GDirections.Width = 60
        '
        'GColumn1
        '
        Me.GColumn1.HeaderText = "0.772"
        Me.GColumn1.Name = "GColumn1"
        Me.GColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GColumn1.Width = 80
        '
        'GColumn2
        '
        Me.GColumn2.HeaderText = "2.572"
        Me.GColumn2.Name = "GColumn2"
        Me.GColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GColumn2.Width = 80
        '
        'GColumn3
        '
        Me.GColumn3.HeaderText = "4.373"
        Me.GColumn3.Name = "GColumn3"
        Me.GColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GColumn3.Width = 80
        '
        'GColumn4
        '
        Me.GColumn4.HeaderText = "6.945"
        Me.GColumn4.Name = "GColumn4"
        Me.GColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GColumn4.Width = 80
        '
        'GColumn5
        '
        Me.GColumn5.HeaderText = "9.774"
        Me.GColumn5.Name = "GColumn5"
        Me.GColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GColumn5.Width = 80
        '
        'GColumn6
        '
        Me.GColumn6.HeaderText = "11.83"
        Me.GColumn6.Name = "GColumn6"
        Me.GColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.GColumn6.Width = 80
        '
        'GColumn7
        '
        Me.GColumn7.HeaderText = "Enter Avg"
        Me.GColumn7.Name = "GColumn7"
        '
        'GColumn8
        '
        Me.GColumn8.HeaderText = "Enter Avg"
        Me.GColumn8.Name = "GColumn8"
        '
        'GColumn9
        '
        Me.GColumn9.HeaderText = "Enter Avg"
        Me.GColumn9.Name = "GColumn9"
        '
        'GColumn10
        '
        Me.GColumn10.HeaderText = "Enter Avg"
        Me.GColumn10.Name = "GColumn10"
        '
        'GColumn11
        '
        Me.GColumn11.HeaderText = "Enter Avg"
        Me.GColumn11.Name = "GColumn11"
        '
        'GColumn12
        '
        Me.GColumn12.HeaderText = "Enter Avg"
        Me.GColumn12.Name = "GColumn12"
        '
        'GColumn13
        '
        Me.GColumn13.HeaderText = "Enter Avg"
        Me.GColumn13.Name = "GColumn13"
        '
        'GColumn14
        '
        Me.GColumn14.HeaderText = "Enter Avg"
        Me.GColumn14.Name = "GColumn14"
        '
        'GColumn15
        '
        Me.GColumn15.HeaderText = "Enter Avg"
        Me.GColumn15.Name = "GColumn15"
        '
        'hiddenTabControl
        '
        Me.hiddenTabControl.Location = New System.Drawing.Point(1498, 762)
        Me.hiddenTabControl.Margin = New System.Windows.Forms.Padding(6)
        Me.hiddenTabControl.Name = "hiddenTabControl"
        Me.hiddenTabControl.SelectedIndex = 0
        Me.hiddenTabControl.Size = New System.Drawing.Size(132, 142)
        Me.hiddenTabControl.TabIndex = 1
        Me.hiddenTabControl.TabStop = False
        Me.hiddenTabControl.Visible = False
        '
        'groupOtherControls
        '
        Me.groupOtherControls.Controls.Add(Me.GroupDimensions)
        Me.groupOtherControls.Controls.Add(Me.GroupGArray)
        Me.groupOtherControls.Dock = System.Windows.Forms.DockStyle.Top
        Me.groupOtherControls.Location = New System.Drawing.Point(0, 0)
        Me.groupOtherControls.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.groupOtherControls.Name = "groupOtherControls"
        Me.groupOtherControls.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.groupOtherControls.Size = New System.Drawing.Size(1012, 80)
        Me.groupOtherControls.TabIndex = 4
        Me.groupOtherControls.TabStop = False
        '
        'GroupDimensions
        '
        Me.GroupDimensions.Controls.Add(Me.lblWindspeed)
        Me.GroupDimensions.Controls.Add(Me.WindSpeedCount)
        Me.GroupDimensions.Location = New System.Drawing.Point(185, 10)
        Me.GroupDimensions.Name = "GroupDimensions"
        Me.GroupDimensions.Size = New System.Drawing.Size(798, 64)
        Me.GroupDimensions.TabIndex = 4
        Me.GroupDimensions.TabStop = False
        Me.GroupDimensions.Text = "Wind Speeds"
        '
        'lblWindspeed
        '
        Me.lblWindspeed.AutoSize = True
        Me.lblWindspeed.Location = New System.Drawing.Point(107, 19)
        Me.lblWindspeed.Name = "lblWindspeed"
        Me.lblWindspeed.Size = New System.Drawing.Size(629, 34)
        Me.lblWindspeed.TabIndex = 1
        Me.lblWindspeed.Text = "Please enter the average wind speed for each column in meters per second by double" & _
    " clicking the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "appropriate column. " & _
    " The provided values are defaults that may not be correct for your data."
        '
        'WindSpeedCount
        '
        Me.WindSpeedCount.Location = New System.Drawing.Point(12, 26)
        Me.WindSpeedCount.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.WindSpeedCount.Minimum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.WindSpeedCount.Name = "WindSpeedCount"
        Me.WindSpeedCount.Size = New System.Drawing.Size(80, 22)
        Me.WindSpeedCount.TabIndex = 0
        Me.WindSpeedCount.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'GroupGArray
        '
        Me.GroupGArray.Controls.Add(Me.chkGArray)
        Me.GroupGArray.Location = New System.Drawing.Point(0, 10)
        Me.GroupGArray.Name = "GroupGArray"
        Me.GroupGArray.Size = New System.Drawing.Size(169, 65)
        Me.GroupGArray.TabIndex = 3
        Me.GroupGArray.TabStop = False
        Me.GroupGArray.Text = "G Stability Array"
        '
        'chkGArray
        '
        Me.chkGArray.AutoSize = True
        Me.chkGArray.Location = New System.Drawing.Point(15, 31)
        Me.chkGArray.Name = "chkGArray"
        Me.chkGArray.Size = New System.Drawing.Size(132, 21)
        Me.chkGArray.TabIndex = 0
        Me.chkGArray.Text = "G Stability Array"
        Me.chkGArray.UseVisualStyleBackColor = True
        '
        'StarDataForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1012, 752)
        Me.Controls.Add(Me.groupOtherControls)
        Me.Controls.Add(Me.tabStabilityArray)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MinimumSize = New System.Drawing.Size(1022, 784)
        Me.Name = "StarDataForm"
        Me.Text = "StarDataForm"
        Me.tabStabilityArray.ResumeLayout(False)
        Me.TabPageA.ResumeLayout(False)
        CType(Me.dataGridA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageB.ResumeLayout(False)
        CType(Me.dataGridB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageC.ResumeLayout(False)
        CType(Me.dataGridC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageD.ResumeLayout(False)
        CType(Me.dataGridD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageE.ResumeLayout(False)
        CType(Me.dataGridE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageF.ResumeLayout(False)
        CType(Me.dataGridF, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dataGridG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupOtherControls.ResumeLayout(False)
        Me.GroupDimensions.ResumeLayout(False)
        Me.GroupDimensions.PerformLayout()
        CType(Me.WindSpeedCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupGArray.ResumeLayout(False)
        Me.GroupGArray.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabStabilityArray As System.Windows.Forms.TabControl
    Friend WithEvents TabPageA As System.Windows.Forms.TabPage
    Friend WithEvents TabPageB As System.Windows.Forms.TabPage
    Friend WithEvents TabPageC As System.Windows.Forms.TabPage
    Friend WithEvents TabPageD As System.Windows.Forms.TabPage
    Friend WithEvents TabPageE As System.Windows.Forms.TabPage
    Friend WithEvents TabPageF As System.Windows.Forms.TabPage
    Friend WithEvents dataGridA As System.Windows.Forms.DataGridView
    Friend WithEvents dataGridC As System.Windows.Forms.DataGridView
    Friend WithEvents dataGridD As System.Windows.Forms.DataGridView
    Friend WithEvents dataGridE As System.Windows.Forms.DataGridView
    Friend WithEvents dataGridF As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents dataGridG As System.Windows.Forms.DataGridView
    Friend WithEvents hiddenTabControl As System.Windows.Forms.TabControl
    Friend WithEvents dataGridB As System.Windows.Forms.DataGridView
    Friend WithEvents groupOtherControls As System.Windows.Forms.GroupBox
    Friend WithEvents GroupDimensions As System.Windows.Forms.GroupBox
    Friend WithEvents WindSpeedCount As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupGArray As System.Windows.Forms.GroupBox
    Friend WithEvents chkGArray As System.Windows.Forms.CheckBox
    Friend WithEvents lblWindspeed As System.Windows.Forms.Label
    Friend WithEvents ADirections As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BDirections As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CDirections As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DDirections As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EDirections As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FDirections As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GDirections As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
End Namespace
