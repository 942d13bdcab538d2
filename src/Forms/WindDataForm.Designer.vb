Namespace Forms
Partial Class WindDataForm
	Inherits System.Windows.Forms.Form

	Friend WithEvents tabWindData As System.Windows.Forms.TabControl

	Private Sub InitializeComponent()
		Me.tabWindData = New System.Windows.Forms.TabControl()
		Me.tabDirection = New System.Windows.Forms.TabPage()
		Me.gridDirectionFreq = New System.Windows.Forms.DataGridView()
		Me.colDirections = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colFrequency = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.lblDirectionFreq = New System.Windows.Forms.Label()
		Me.tabHarmonicAvg = New System.Windows.Forms.TabPage()
		Me.lblHarmonicAverage = New System.Windows.Forms.Label()
		Me.gridHarmonicAvg = New System.Windows.Forms.DataGridView()
		Me.colHarmonicStability = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colHarmonicN = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colHarmonicNNW = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colHarmonicNW = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colHarmonicWNW = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colHarmonicW = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colHarmonicWSW = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colHarmonicSW = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colHarmonicSSW = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colHarmonicS = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colHarmonicSSE = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colHarmonicSE = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colHarmonicESE = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colHarmonicE = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colHarmonicENE = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colHarmonicNE = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colHarmonicNNE = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.tabArithmaticAvg = New System.Windows.Forms.TabPage()
		Me.lblArithmaticAverage = New System.Windows.Forms.Label()
		Me.gridArithmaticAvg = New System.Windows.Forms.DataGridView()
		Me.colArithmaticStability = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colArithmaticN = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colArithmaticNNW = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colArithmaticNW = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colArithmaticWNW = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colArithmaticW = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colArithmaticWSW = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colArithmaticSW = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colArithmaticSSW = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colArithmaticS = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colArithmaticSSE = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colArithmaticSE = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colArithmaticESE = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colArithmaticE = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colArithmaticENE = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colArithmaticNE = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colArithmaticNNE = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.tabFrequency = New System.Windows.Forms.TabPage()
		Me.gridFrequency = New System.Windows.Forms.DataGridView()
		Me.colFrequencyDirection = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colFrequencyA = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colFrequencyB = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colFrequencyC = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colFrequencyD = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colFrequencyE = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colFrequencyF = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colFrequencyG = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.lblFrequency = New System.Windows.Forms.Label()
		Me.tabExtendedData = New System.Windows.Forms.TabPage()
		Me.gridExtended = New System.Windows.Forms.DataGridView()
		Me.colExtendedKey = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.colExtendedValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
		Me.lblExtendedAttributes = New System.Windows.Forms.Label()
		Me.groupUBAR = New System.Windows.Forms.GroupBox()
		Me.txtUBAR = New System.Windows.Forms.TextBox()
		Me.labelAverage = New System.Windows.Forms.Label()
		Me.tabWindData.SuspendLayout
		Me.tabDirection.SuspendLayout
		CType(Me.gridDirectionFreq,System.ComponentModel.ISupportInitialize).BeginInit
		Me.tabHarmonicAvg.SuspendLayout
		CType(Me.gridHarmonicAvg,System.ComponentModel.ISupportInitialize).BeginInit
		Me.tabArithmaticAvg.SuspendLayout
		CType(Me.gridArithmaticAvg,System.ComponentModel.ISupportInitialize).BeginInit
		Me.tabFrequency.SuspendLayout
		CType(Me.gridFrequency,System.ComponentModel.ISupportInitialize).BeginInit
		Me.tabExtendedData.SuspendLayout
		CType(Me.gridExtended,System.ComponentModel.ISupportInitialize).BeginInit
		Me.groupUBAR.SuspendLayout
		Me.SuspendLayout
		'
		'tabWindData
		'
		Me.tabWindData.Controls.Add(Me.tabDirection)
		Me.tabWindData.Controls.Add(Me.tabHarmonicAvg)
		Me.tabWindData.Controls.Add(Me.tabArithmaticAvg)
		Me.tabWindData.Controls.Add(Me.tabFrequency)
		Me.tabWindData.Controls.Add(Me.tabExtendedData)
		Me.tabWindData.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.tabWindData.Location = New System.Drawing.Point(0, 54)
		Me.tabWindData.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.tabWindData.Name = "tabWindData"
		Me.tabWindData.SelectedIndex = 0
		Me.tabWindData.Size = New System.Drawing.Size(1866, 1046)
		Me.tabWindData.TabIndex = 0
		'
		'tabDirection
		'
		Me.tabDirection.Controls.Add(Me.gridDirectionFreq)
		Me.tabDirection.Controls.Add(Me.lblDirectionFreq)
		Me.tabDirection.Location = New System.Drawing.Point(8, 39)
		Me.tabDirection.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.tabDirection.Name = "tabDirection"
		Me.tabDirection.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.tabDirection.Size = New System.Drawing.Size(1850, 999)
		Me.tabDirection.TabIndex = 0
		Me.tabDirection.Text = "Direction Freq"
		Me.tabDirection.UseVisualStyleBackColor = true
		'
		'gridDirectionFreq
		'
		Me.gridDirectionFreq.AllowUserToAddRows = false
		Me.gridDirectionFreq.AllowUserToDeleteRows = false
		Me.gridDirectionFreq.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.gridDirectionFreq.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colDirections, Me.colFrequency})
		Me.gridDirectionFreq.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.gridDirectionFreq.Location = New System.Drawing.Point(4, 35)
		Me.gridDirectionFreq.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.gridDirectionFreq.Name = "gridDirectionFreq"
		Me.gridDirectionFreq.RowTemplate.Height = 24
		Me.gridDirectionFreq.Size = New System.Drawing.Size(1842, 960)
		Me.gridDirectionFreq.TabIndex = 0
		'
		'colDirections
		'
		Me.colDirections.HeaderText = "Directions"
		Me.colDirections.Name = "colDirections"
		Me.colDirections.ReadOnly = true
		Me.colDirections.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'colFrequency
		'
		Me.colFrequency.HeaderText = "Frequency"
		Me.colFrequency.Name = "colFrequency"
		Me.colFrequency.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'lblDirectionFreq
		'
		Me.lblDirectionFreq.AutoSize = true
		Me.lblDirectionFreq.Dock = System.Windows.Forms.DockStyle.Top
		Me.lblDirectionFreq.Location = New System.Drawing.Point(4, 4)
		Me.lblDirectionFreq.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
		Me.lblDirectionFreq.Name = "lblDirectionFreq"
		Me.lblDirectionFreq.Size = New System.Drawing.Size(494, 25)
		Me.lblDirectionFreq.TabIndex = 1
		Me.lblDirectionFreq.Text = "Wind Direction Frequency Towards Each Direction"
		'
		'tabHarmonicAvg
		'
		Me.tabHarmonicAvg.Controls.Add(Me.lblHarmonicAverage)
		Me.tabHarmonicAvg.Controls.Add(Me.gridHarmonicAvg)
		Me.tabHarmonicAvg.Location = New System.Drawing.Point(8, 39)
		Me.tabHarmonicAvg.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.tabHarmonicAvg.Name = "tabHarmonicAvg"
		Me.tabHarmonicAvg.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.tabHarmonicAvg.Size = New System.Drawing.Size(1850, 999)
		Me.tabHarmonicAvg.TabIndex = 1
		Me.tabHarmonicAvg.Text = "Harmonic Avg"
		Me.tabHarmonicAvg.UseVisualStyleBackColor = true
		'
		'lblHarmonicAverage
		'
		Me.lblHarmonicAverage.AutoSize = true
		Me.lblHarmonicAverage.Dock = System.Windows.Forms.DockStyle.Top
		Me.lblHarmonicAverage.Location = New System.Drawing.Point(4, 4)
		Me.lblHarmonicAverage.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
		Me.lblHarmonicAverage.Name = "lblHarmonicAverage"
		Me.lblHarmonicAverage.Size = New System.Drawing.Size(325, 25)
		Me.lblHarmonicAverage.TabIndex = 1
		Me.lblHarmonicAverage.Text = "Wind Direction Frequency Totals"
		'
		'gridHarmonicAvg
		'
		Me.gridHarmonicAvg.AllowUserToAddRows = false
		Me.gridHarmonicAvg.AllowUserToDeleteRows = false
		Me.gridHarmonicAvg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.gridHarmonicAvg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colHarmonicStability, Me.colHarmonicN, Me.colHarmonicNNW, Me.colHarmonicNW, Me.colHarmonicWNW, Me.colHarmonicW, Me.colHarmonicWSW, Me.colHarmonicSW, Me.colHarmonicSSW, Me.colHarmonicS, Me.colHarmonicSSE, Me.colHarmonicSE, Me.colHarmonicESE, Me.colHarmonicE, Me.colHarmonicENE, Me.colHarmonicNE, Me.colHarmonicNNE})
		Me.gridHarmonicAvg.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.gridHarmonicAvg.Location = New System.Drawing.Point(4, 35)
		Me.gridHarmonicAvg.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.gridHarmonicAvg.Name = "gridHarmonicAvg"
		Me.gridHarmonicAvg.Size = New System.Drawing.Size(1842, 960)
		Me.gridHarmonicAvg.TabIndex = 0
		'
		'colHarmonicStability
		'
		Me.colHarmonicStability.Frozen = true
		Me.colHarmonicStability.HeaderText = "Stabillity"
		Me.colHarmonicStability.Name = "colHarmonicStability"
		Me.colHarmonicStability.ReadOnly = true
		Me.colHarmonicStability.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colHarmonicStability.Width = 60
		'
		'colHarmonicN
		'
		Me.colHarmonicN.Frozen = true
		Me.colHarmonicN.HeaderText = "N"
		Me.colHarmonicN.Name = "colHarmonicN"
		Me.colHarmonicN.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colHarmonicN.Width = 50
		'
		'colHarmonicNNW
		'
		Me.colHarmonicNNW.Frozen = true
		Me.colHarmonicNNW.HeaderText = "NNW"
		Me.colHarmonicNNW.Name = "colHarmonicNNW"
		Me.colHarmonicNNW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colHarmonicNNW.Width = 50
		'
		'colHarmonicNW
		'
		Me.colHarmonicNW.Frozen = true
		Me.colHarmonicNW.HeaderText = "NW"
		Me.colHarmonicNW.Name = "colHarmonicNW"
		Me.colHarmonicNW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colHarmonicNW.Width = 50
		'
		'colHarmonicWNW
		'
		Me.colHarmonicWNW.Frozen = true
		Me.colHarmonicWNW.HeaderText = "WNW"
		Me.colHarmonicWNW.Name = "colHarmonicWNW"
		Me.colHarmonicWNW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colHarmonicWNW.Width = 50
		'
		'colHarmonicW
		'
		Me.colHarmonicW.Frozen = true
		Me.colHarmonicW.HeaderText = "W"
		Me.colHarmonicW.Name = "colHarmonicW"
		Me.colHarmonicW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colHarmonicW.Width = 50
		'
		'colHarmonicWSW
		'
		Me.colHarmonicWSW.Frozen = true
		Me.colHarmonicWSW.HeaderText = "WSW"
		Me.colHarmonicWSW.Name = "colHarmonicWSW"
		Me.colHarmonicWSW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colHarmonicWSW.Width = 50
		'
		'colHarmonicSW
		'
		Me.colHarmonicSW.Frozen = true
		Me.colHarmonicSW.HeaderText = "SW"
		Me.colHarmonicSW.Name = "colHarmonicSW"
		Me.colHarmonicSW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colHarmonicSW.Width = 50
		'
		'colHarmonicSSW
		'
		Me.colHarmonicSSW.Frozen = true
		Me.colHarmonicSSW.HeaderText = "SSW"
		Me.colHarmonicSSW.Name = "colHarmonicSSW"
		Me.colHarmonicSSW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colHarmonicSSW.Width = 50
		'
		'colHarmonicS
		'
		Me.colHarmonicS.Frozen = true
		Me.colHarmonicS.HeaderText = "S"
		Me.colHarmonicS.Name = "colHarmonicS"
		Me.colHarmonicS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colHarmonicS.Width = 50
		'
		'colHarmonicSSE
		'
		Me.colHarmonicSSE.Frozen = true
		Me.colHarmonicSSE.HeaderText = "SSE"
		Me.colHarmonicSSE.Name = "colHarmonicSSE"
		Me.colHarmonicSSE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colHarmonicSSE.Width = 50
		'
		'colHarmonicSE
		'
		Me.colHarmonicSE.Frozen = true
		Me.colHarmonicSE.HeaderText = "SE"
		Me.colHarmonicSE.Name = "colHarmonicSE"
		Me.colHarmonicSE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colHarmonicSE.Width = 50
		'
		'colHarmonicESE
		'
		Me.colHarmonicESE.Frozen = true
		Me.colHarmonicESE.HeaderText = "ESE"
		Me.colHarmonicESE.Name = "colHarmonicESE"
		Me.colHarmonicESE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colHarmonicESE.Width = 50
		'
		'colHarmonicE
		'
		Me.colHarmonicE.Frozen = true
		Me.colHarmonicE.HeaderText = "E"
		Me.colHarmonicE.Name = "colHarmonicE"
		Me.colHarmonicE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colHarmonicE.Width = 50
		'
		'colHarmonicENE
		'
		Me.colHarmonicENE.Frozen = true
		Me.colHarmonicENE.HeaderText = "ENE"
		Me.colHarmonicENE.Name = "colHarmonicENE"
		Me.colHarmonicENE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colHarmonicENE.Width = 50
		'
		'colHarmonicNE
		'
		Me.colHarmonicNE.Frozen = true
		Me.colHarmonicNE.HeaderText = "NE"
		Me.colHarmonicNE.Name = "colHarmonicNE"
		Me.colHarmonicNE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colHarmonicNE.Width = 50
		'
		'colHarmonicNNE
		'
		Me.colHarmonicNNE.Frozen = true
		Me.colHarmonicNNE.HeaderText = "NNE"
		Me.colHarmonicNNE.Name = "colHarmonicNNE"
		Me.colHarmonicNNE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colHarmonicNNE.Width = 50
		'
		'tabArithmaticAvg
		'
		Me.tabArithmaticAvg.Controls.Add(Me.lblArithmaticAverage)
		Me.tabArithmaticAvg.Controls.Add(Me.gridArithmaticAvg)
		Me.tabArithmaticAvg.Location = New System.Drawing.Point(8, 39)
		Me.tabArithmaticAvg.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.tabArithmaticAvg.Name = "tabArithmaticAvg"
		Me.tabArithmaticAvg.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.tabArithmaticAvg.Size = New System.Drawing.Size(1850, 999)
		Me.tabArithmaticAvg.TabIndex = 2
		Me.tabArithmaticAvg.Text = "Arithmatic Avg"
		Me.tabArithmaticAvg.UseVisualStyleBackColor = true
		'
		'lblArithmaticAverage
		'
		Me.lblArithmaticAverage.AutoSize = true
		Me.lblArithmaticAverage.Dock = System.Windows.Forms.DockStyle.Top
		Me.lblArithmaticAverage.Location = New System.Drawing.Point(4, 4)
		Me.lblArithmaticAverage.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
		Me.lblArithmaticAverage.Name = "lblArithmaticAverage"
		Me.lblArithmaticAverage.Size = New System.Drawing.Size(567, 25)
		Me.lblArithmaticAverage.TabIndex = 3
		Me.lblArithmaticAverage.Text = "True Averaged Wind Speed for Seven Stability Categories"
		'
		'gridArithmaticAvg
		'
		Me.gridArithmaticAvg.AllowUserToAddRows = false
		Me.gridArithmaticAvg.AllowUserToDeleteRows = false
		Me.gridArithmaticAvg.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.gridArithmaticAvg.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colArithmaticStability, Me.colArithmaticN, Me.colArithmaticNNW, Me.colArithmaticNW, Me.colArithmaticWNW, Me.colArithmaticW, Me.colArithmaticWSW, Me.colArithmaticSW, Me.colArithmaticSSW, Me.colArithmaticS, Me.colArithmaticSSE, Me.colArithmaticSE, Me.colArithmaticESE, Me.colArithmaticE, Me.colArithmaticENE, Me.colArithmaticNE, Me.colArithmaticNNE})
		Me.gridArithmaticAvg.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.gridArithmaticAvg.Location = New System.Drawing.Point(4, 35)
		Me.gridArithmaticAvg.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.gridArithmaticAvg.Name = "gridArithmaticAvg"
		Me.gridArithmaticAvg.Size = New System.Drawing.Size(1842, 960)
		Me.gridArithmaticAvg.TabIndex = 2
		'
		'colArithmaticStability
		'
		Me.colArithmaticStability.Frozen = true
		Me.colArithmaticStability.HeaderText = "Stabillity"
		Me.colArithmaticStability.Name = "colArithmaticStability"
		Me.colArithmaticStability.ReadOnly = true
		Me.colArithmaticStability.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colArithmaticStability.Width = 60
		'
		'colArithmaticN
		'
		Me.colArithmaticN.Frozen = true
		Me.colArithmaticN.HeaderText = "N"
		Me.colArithmaticN.Name = "colArithmaticN"
		Me.colArithmaticN.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colArithmaticN.Width = 50
		'
		'colArithmaticNNW
		'
		Me.colArithmaticNNW.Frozen = true
		Me.colArithmaticNNW.HeaderText = "NNW"
		Me.colArithmaticNNW.Name = "colArithmaticNNW"
		Me.colArithmaticNNW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colArithmaticNNW.Width = 50
		'
		'colArithmaticNW
		'
		Me.colArithmaticNW.Frozen = true
		Me.colArithmaticNW.HeaderText = "NW"
		Me.colArithmaticNW.Name = "colArithmaticNW"
		Me.colArithmaticNW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colArithmaticNW.Width = 50
		'
		'colArithmaticWNW
		'
		Me.colArithmaticWNW.Frozen = true
		Me.colArithmaticWNW.HeaderText = "WNW"
		Me.colArithmaticWNW.Name = "colArithmaticWNW"
		Me.colArithmaticWNW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colArithmaticWNW.Width = 50
		'
		'colArithmaticW
		'
		Me.colArithmaticW.Frozen = true
		Me.colArithmaticW.HeaderText = "W"
		Me.colArithmaticW.Name = "colArithmaticW"
		Me.colArithmaticW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colArithmaticW.Width = 50
		'
		'colArithmaticWSW
		'
		Me.colArithmaticWSW.Frozen = true
		Me.colArithmaticWSW.HeaderText = "WSW"
		Me.colArithmaticWSW.Name = "colArithmaticWSW"
		Me.colArithmaticWSW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colArithmaticWSW.Width = 50
		'
		'colArithmaticSW
		'
		Me.colArithmaticSW.Frozen = true
		Me.colArithmaticSW.HeaderText = "SW"
		Me.colArithmaticSW.Name = "colArithmaticSW"
		Me.colArithmaticSW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colArithmaticSW.Width = 50
		'
		'colArithmaticSSW
		'
		Me.colArithmaticSSW.Frozen = true
		Me.colArithmaticSSW.HeaderText = "SSW"
		Me.colArithmaticSSW.Name = "colArithmaticSSW"
		Me.colArithmaticSSW.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colArithmaticSSW.Width = 50
		'
		'colArithmaticS
		'
		Me.colArithmaticS.Frozen = true
		Me.colArithmaticS.HeaderText = "S"
		Me.colArithmaticS.Name = "colArithmaticS"
		Me.colArithmaticS.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colArithmaticS.Width = 50
		'
		'colArithmaticSSE
		'
		Me.colArithmaticSSE.Frozen = true
		Me.colArithmaticSSE.HeaderText = "SSE"
		Me.colArithmaticSSE.Name = "colArithmaticSSE"
		Me.colArithmaticSSE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colArithmaticSSE.Width = 50
		'
		'colArithmaticSE
		'
		Me.colArithmaticSE.Frozen = true
		Me.colArithmaticSE.HeaderText = "SE"
		Me.colArithmaticSE.Name = "colArithmaticSE"
		Me.colArithmaticSE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colArithmaticSE.Width = 50
		'
		'colArithmaticESE
		'
		Me.colArithmaticESE.Frozen = true
		Me.colArithmaticESE.HeaderText = "ESE"
		Me.colArithmaticESE.Name = "colArithmaticESE"
		Me.colArithmaticESE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colArithmaticESE.Width = 50
		'
		'colArithmaticE
		'
		Me.colArithmaticE.Frozen = true
		Me.colArithmaticE.HeaderText = "E"
		Me.colArithmaticE.Name = "colArithmaticE"
		Me.colArithmaticE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colArithmaticE.Width = 50
		'
		'colArithmaticENE
		'
		Me.colArithmaticENE.Frozen = true
		Me.colArithmaticENE.HeaderText = "ENE"
		Me.colArithmaticENE.Name = "colArithmaticENE"
		Me.colArithmaticENE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colArithmaticENE.Width = 50
		'
		'colArithmaticNE
		'
		Me.colArithmaticNE.Frozen = true
		Me.colArithmaticNE.HeaderText = "NE"
		Me.colArithmaticNE.Name = "colArithmaticNE"
		Me.colArithmaticNE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colArithmaticNE.Width = 50
		'
		'colArithmaticNNE
		'
		Me.colArithmaticNNE.Frozen = true
		Me.colArithmaticNNE.HeaderText = "NNE"
		Me.colArithmaticNNE.Name = "colArithmaticNNE"
		Me.colArithmaticNNE.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colArithmaticNNE.Width = 50
		'
		'tabFrequency
		'
		Me.tabFrequency.Controls.Add(Me.gridFrequency)
		Me.tabFrequency.Controls.Add(Me.lblFrequency)
		Me.tabFrequency.Location = New System.Drawing.Point(8, 39)
		Me.tabFrequency.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.tabFrequency.Name = "tabFrequency"
		Me.tabFrequency.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.tabFrequency.Size = New System.Drawing.Size(1850, 999)
		Me.tabFrequency.TabIndex = 3
		Me.tabFrequency.Text = "Frequency"
		Me.tabFrequency.UseVisualStyleBackColor = true
		'
		'gridFrequency
		'
		Me.gridFrequency.AllowUserToAddRows = false
		Me.gridFrequency.AllowUserToDeleteRows = false
		Me.gridFrequency.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.gridFrequency.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colFrequencyDirection, Me.colFrequencyA, Me.colFrequencyB, Me.colFrequencyC, Me.colFrequencyD, Me.colFrequencyE, Me.colFrequencyF, Me.colFrequencyG})
		Me.gridFrequency.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.gridFrequency.Location = New System.Drawing.Point(4, 35)
		Me.gridFrequency.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.gridFrequency.Name = "gridFrequency"
		Me.gridFrequency.RowTemplate.Height = 24
		Me.gridFrequency.Size = New System.Drawing.Size(1842, 960)
		Me.gridFrequency.TabIndex = 2
		'
		'colFrequencyDirection
		'
		Me.colFrequencyDirection.Frozen = true
		Me.colFrequencyDirection.HeaderText = "Directions"
		Me.colFrequencyDirection.Name = "colFrequencyDirection"
		Me.colFrequencyDirection.ReadOnly = true
		Me.colFrequencyDirection.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'colFrequencyA
		'
		Me.colFrequencyA.Frozen = true
		Me.colFrequencyA.HeaderText = "A"
		Me.colFrequencyA.Name = "colFrequencyA"
		Me.colFrequencyA.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'colFrequencyB
		'
		Me.colFrequencyB.Frozen = true
		Me.colFrequencyB.HeaderText = "B"
		Me.colFrequencyB.Name = "colFrequencyB"
		'
		'colFrequencyC
		'
		Me.colFrequencyC.Frozen = true
		Me.colFrequencyC.HeaderText = "C"
		Me.colFrequencyC.Name = "colFrequencyC"
		'
		'colFrequencyD
		'
		Me.colFrequencyD.Frozen = true
		Me.colFrequencyD.HeaderText = "D"
		Me.colFrequencyD.Name = "colFrequencyD"
		'
		'colFrequencyE
		'
		Me.colFrequencyE.Frozen = true
		Me.colFrequencyE.HeaderText = "E"
		Me.colFrequencyE.Name = "colFrequencyE"
		'
		'colFrequencyF
		'
		Me.colFrequencyF.Frozen = true
		Me.colFrequencyF.HeaderText = "F"
		Me.colFrequencyF.Name = "colFrequencyF"
		'
		'colFrequencyG
		'
		Me.colFrequencyG.Frozen = true
		Me.colFrequencyG.HeaderText = "G"
		Me.colFrequencyG.Name = "colFrequencyG"
		'
		'lblFrequency
		'
		Me.lblFrequency.AutoSize = true
		Me.lblFrequency.Dock = System.Windows.Forms.DockStyle.Top
		Me.lblFrequency.Location = New System.Drawing.Point(4, 4)
		Me.lblFrequency.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
		Me.lblFrequency.Name = "lblFrequency"
		Me.lblFrequency.Size = New System.Drawing.Size(397, 25)
		Me.lblFrequency.TabIndex = 3
		Me.lblFrequency.Text = "Frequency for Seven stability categories"
		'
		'tabExtendedData
		'
		Me.tabExtendedData.Controls.Add(Me.gridExtended)
		Me.tabExtendedData.Controls.Add(Me.lblExtendedAttributes)
		Me.tabExtendedData.Location = New System.Drawing.Point(8, 39)
		Me.tabExtendedData.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.tabExtendedData.Name = "tabExtendedData"
		Me.tabExtendedData.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.tabExtendedData.Size = New System.Drawing.Size(1850, 999)
		Me.tabExtendedData.TabIndex = 4
		Me.tabExtendedData.Text = "Extended"
		Me.tabExtendedData.UseVisualStyleBackColor = true
		'
		'gridExtended
		'
		Me.gridExtended.AllowUserToAddRows = false
		Me.gridExtended.AllowUserToDeleteRows = false
		Me.gridExtended.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.gridExtended.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colExtendedKey, Me.colExtendedValue})
		Me.gridExtended.Dock = System.Windows.Forms.DockStyle.Bottom
		Me.gridExtended.Location = New System.Drawing.Point(4, 35)
		Me.gridExtended.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.gridExtended.Name = "gridExtended"
		Me.gridExtended.RowTemplate.Height = 24
		Me.gridExtended.Size = New System.Drawing.Size(1842, 960)
		Me.gridExtended.TabIndex = 2
		'
		'colExtendedKey
		'
		Me.colExtendedKey.HeaderText = "Name"
		Me.colExtendedKey.Name = "colExtendedKey"
		Me.colExtendedKey.ReadOnly = true
		Me.colExtendedKey.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		'
		'colExtendedValue
		'
		Me.colExtendedValue.HeaderText = "Value"
		Me.colExtendedValue.Name = "colExtendedValue"
		Me.colExtendedValue.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
		Me.colExtendedValue.Width = 600
		'
		'lblExtendedAttributes
		'
		Me.lblExtendedAttributes.AutoSize = true
		Me.lblExtendedAttributes.Dock = System.Windows.Forms.DockStyle.Top
		Me.lblExtendedAttributes.Location = New System.Drawing.Point(4, 4)
		Me.lblExtendedAttributes.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
		Me.lblExtendedAttributes.Name = "lblExtendedAttributes"
		Me.lblExtendedAttributes.Size = New System.Drawing.Size(258, 25)
		Me.lblExtendedAttributes.TabIndex = 3
		Me.lblExtendedAttributes.Text = "Wind File Reference Data"
		'
		'groupUBAR
		'
		Me.groupUBAR.Controls.Add(Me.txtUBAR)
		Me.groupUBAR.Controls.Add(Me.labelAverage)
		Me.groupUBAR.Dock = System.Windows.Forms.DockStyle.Top
		Me.groupUBAR.Location = New System.Drawing.Point(0, 0)
		Me.groupUBAR.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
		Me.groupUBAR.Name = "groupUBAR"
		Me.groupUBAR.Padding = New System.Windows.Forms.Padding(6, 6, 6, 6)
		Me.groupUBAR.Size = New System.Drawing.Size(1866, 44)
		Me.groupUBAR.TabIndex = 4
		Me.groupUBAR.TabStop = false
		'
		'txtUBAR
		'
		Me.txtUBAR.Location = New System.Drawing.Point(326, 6)
		Me.txtUBAR.Margin = New System.Windows.Forms.Padding(6, 6, 6, 6)
		Me.txtUBAR.Name = "txtUBAR"
		Me.txtUBAR.ReadOnly = true
		Me.txtUBAR.Size = New System.Drawing.Size(126, 31)
		Me.txtUBAR.TabIndex = 5
		Me.txtUBAR.Text = "0.0000"
		'
		'labelAverage
		'
		Me.labelAverage.AutoSize = true
		Me.labelAverage.Location = New System.Drawing.Point(12, 12)
		Me.labelAverage.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
		Me.labelAverage.Name = "labelAverage"
		Me.labelAverage.Size = New System.Drawing.Size(298, 25)
		Me.labelAverage.TabIndex = 4
		Me.labelAverage.Text = "UBAR - Average Wind Speed:"
		'
		'WindDataForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(12!, 25!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(1866, 1100)
		Me.Controls.Add(Me.groupUBAR)
		Me.Controls.Add(Me.tabWindData)
		Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
		Me.Name = "WindDataForm"
		Me.Text = "WindDataForm"
		Me.tabWindData.ResumeLayout(false)
		Me.tabDirection.ResumeLayout(false)
		Me.tabDirection.PerformLayout
		CType(Me.gridDirectionFreq,System.ComponentModel.ISupportInitialize).EndInit
		Me.tabHarmonicAvg.ResumeLayout(false)
		Me.tabHarmonicAvg.PerformLayout
		CType(Me.gridHarmonicAvg,System.ComponentModel.ISupportInitialize).EndInit
		Me.tabArithmaticAvg.ResumeLayout(false)
		Me.tabArithmaticAvg.PerformLayout
		CType(Me.gridArithmaticAvg,System.ComponentModel.ISupportInitialize).EndInit
		Me.tabFrequency.ResumeLayout(false)
		Me.tabFrequency.PerformLayout
		CType(Me.gridFrequency,System.ComponentModel.ISupportInitialize).EndInit
		Me.tabExtendedData.ResumeLayout(false)
		Me.tabExtendedData.PerformLayout
		CType(Me.gridExtended,System.ComponentModel.ISupportInitialize).EndInit
		Me.groupUBAR.ResumeLayout(false)
		Me.groupUBAR.PerformLayout
		Me.ResumeLayout(false)

	End Sub
	Friend WithEvents tabDirection As System.Windows.Forms.TabPage
	Friend WithEvents tabHarmonicAvg As System.Windows.Forms.TabPage
	Friend WithEvents tabArithmaticAvg As System.Windows.Forms.TabPage
	Friend WithEvents tabFrequency As System.Windows.Forms.TabPage
	Friend WithEvents tabExtendedData As System.Windows.Forms.TabPage
	Friend WithEvents gridDirectionFreq As System.Windows.Forms.DataGridView
	Friend WithEvents colDirections As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colFrequency As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents gridHarmonicAvg As System.Windows.Forms.DataGridView
	Friend WithEvents lblDirectionFreq As System.Windows.Forms.Label
	Friend WithEvents lblHarmonicAverage As System.Windows.Forms.Label
	Friend WithEvents colHarmonicStability As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colHarmonicN As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colHarmonicNNW As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colHarmonicNW As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colHarmonicWNW As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colHarmonicW As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colHarmonicWSW As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colHarmonicSW As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colHarmonicSSW As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colHarmonicS As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colHarmonicSSE As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colHarmonicSE As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colHarmonicESE As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colHarmonicE As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colHarmonicENE As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colHarmonicNE As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colHarmonicNNE As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents lblArithmaticAverage As System.Windows.Forms.Label
	Friend WithEvents gridArithmaticAvg As System.Windows.Forms.DataGridView
	Friend WithEvents colArithmaticStability As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colArithmaticN As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colArithmaticNNW As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colArithmaticNW As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colArithmaticWNW As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colArithmaticW As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colArithmaticWSW As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colArithmaticSW As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colArithmaticSSW As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colArithmaticS As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colArithmaticSSE As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colArithmaticSE As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colArithmaticESE As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colArithmaticE As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colArithmaticENE As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colArithmaticNE As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colArithmaticNNE As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents gridFrequency As System.Windows.Forms.DataGridView
	Friend WithEvents lblFrequency As System.Windows.Forms.Label
	Friend WithEvents colFrequencyDirection As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colFrequencyA As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colFrequencyB As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colFrequencyC As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colFrequencyD As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colFrequencyE As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colFrequencyF As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colFrequencyG As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents gridExtended As System.Windows.Forms.DataGridView
	Friend WithEvents colExtendedKey As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents colExtendedValue As System.Windows.Forms.DataGridViewTextBoxColumn
	Friend WithEvents lblExtendedAttributes As System.Windows.Forms.Label
	Friend WithEvents groupUBAR As System.Windows.Forms.GroupBox
	Friend WithEvents txtUBAR As System.Windows.Forms.TextBox
	Friend WithEvents labelAverage As System.Windows.Forms.Label
End Class
End Namespace
