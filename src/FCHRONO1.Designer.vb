<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FCHRONO1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ChartArea4 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend4 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series4 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.chartSeries = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.dgvSeries = New System.Windows.Forms.DataGridView()
        Me.bez = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.wert = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.vcsv = New System.Windows.Forms.TextBox()
        Me.clbSeries = New System.Windows.Forms.CheckedListBox()
        Me.lseries = New System.Windows.Forms.Label()
        Me.rbShot = New System.Windows.Forms.RadioButton()
        Me.rbAVG = New System.Windows.Forms.RadioButton()
        Me.rbSD = New System.Windows.Forms.RadioButton()
        Me.rbES = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.bcsv = New System.Windows.Forms.Button()
        Me.bschliessen = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        CType(Me.chartSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSeries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chartSeries
        '
        Me.chartSeries.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.chartSeries.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        ChartArea4.Name = "ChartArea1"
        Me.chartSeries.ChartAreas.Add(ChartArea4)
        Legend4.Font = New System.Drawing.Font("Arial", 11.0!)
        Legend4.IsTextAutoFit = False
        Legend4.Name = "Legend1"
        Me.chartSeries.Legends.Add(Legend4)
        Me.chartSeries.Location = New System.Drawing.Point(206, 98)
        Me.chartSeries.Margin = New System.Windows.Forms.Padding(4)
        Me.chartSeries.Name = "chartSeries"
        Series4.ChartArea = "ChartArea1"
        Series4.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.ErrorBar
        Series4.Legend = "Legend1"
        Series4.Name = "Series1"
        Series4.YValuesPerPoint = 6
        Me.chartSeries.Series.Add(Series4)
        Me.chartSeries.Size = New System.Drawing.Size(730, 556)
        Me.chartSeries.TabIndex = 0
        Me.chartSeries.Text = "Chart1"
        '
        'dgvSeries
        '
        Me.dgvSeries.AllowUserToAddRows = False
        Me.dgvSeries.AllowUserToDeleteRows = False
        Me.dgvSeries.AllowUserToOrderColumns = True
        Me.dgvSeries.AllowUserToResizeColumns = False
        Me.dgvSeries.AllowUserToResizeRows = False
        Me.dgvSeries.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSeries.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.dgvSeries.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvSeries.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSeries.ColumnHeadersVisible = False
        Me.dgvSeries.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.bez, Me.wert})
        Me.dgvSeries.Location = New System.Drawing.Point(962, 98)
        Me.dgvSeries.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvSeries.MultiSelect = False
        Me.dgvSeries.Name = "dgvSeries"
        Me.dgvSeries.ReadOnly = True
        Me.dgvSeries.RowHeadersVisible = False
        Me.dgvSeries.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgvSeries.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvSeries.ShowCellErrors = False
        Me.dgvSeries.ShowCellToolTips = False
        Me.dgvSeries.ShowEditingIcon = False
        Me.dgvSeries.ShowRowErrors = False
        Me.dgvSeries.Size = New System.Drawing.Size(147, 553)
        Me.dgvSeries.TabIndex = 10
        '
        'bez
        '
        Me.bez.DataPropertyName = "bez"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.bez.DefaultCellStyle = DataGridViewCellStyle10
        Me.bez.HeaderText = "Entfernung"
        Me.bez.Name = "bez"
        Me.bez.ReadOnly = True
        Me.bez.Width = 45
        '
        'wert
        '
        Me.wert.DataPropertyName = "wert"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.wert.DefaultCellStyle = DataGridViewCellStyle11
        Me.wert.HeaderText = "Geschossabfall"
        Me.wert.Name = "wert"
        Me.wert.ReadOnly = True
        Me.wert.Width = 65
        '
        'vcsv
        '
        Me.vcsv.BackColor = System.Drawing.SystemColors.Window
        Me.vcsv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.vcsv.ForeColor = System.Drawing.Color.Navy
        Me.vcsv.Location = New System.Drawing.Point(15, 21)
        Me.vcsv.Name = "vcsv"
        Me.vcsv.ReadOnly = True
        Me.vcsv.Size = New System.Drawing.Size(545, 24)
        Me.vcsv.TabIndex = 11
        Me.vcsv.Text = "C:\Temp\MagnetoSpeed\LOG.csv"
        '
        'clbSeries
        '
        Me.clbSeries.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.clbSeries.BackColor = System.Drawing.Color.WhiteSmoke
        Me.clbSeries.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.clbSeries.CheckOnClick = True
        Me.clbSeries.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbSeries.ForeColor = System.Drawing.Color.DimGray
        Me.clbSeries.FormattingEnabled = True
        Me.clbSeries.Items.AddRange(New Object() {"1", "2", "3"})
        Me.clbSeries.Location = New System.Drawing.Point(35, 131)
        Me.clbSeries.Name = "clbSeries"
        Me.clbSeries.Size = New System.Drawing.Size(120, 506)
        Me.clbSeries.TabIndex = 13
        '
        'lseries
        '
        Me.lseries.AutoSize = True
        Me.lseries.Font = New System.Drawing.Font("Arial", 13.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lseries.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lseries.Location = New System.Drawing.Point(32, 98)
        Me.lseries.Name = "lseries"
        Me.lseries.Size = New System.Drawing.Size(153, 21)
        Me.lseries.TabIndex = 14
        Me.lseries.Text = "Enthaltene Serien"
        '
        'rbShot
        '
        Me.rbShot.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbShot.AutoSize = True
        Me.rbShot.Checked = True
        Me.rbShot.Location = New System.Drawing.Point(3, 3)
        Me.rbShot.Margin = New System.Windows.Forms.Padding(3, 3, 20, 3)
        Me.rbShot.Name = "rbShot"
        Me.rbShot.Size = New System.Drawing.Size(76, 21)
        Me.rbShot.TabIndex = 15
        Me.rbShot.TabStop = True
        Me.rbShot.Text = "Schuss"
        Me.rbShot.UseVisualStyleBackColor = True
        '
        'rbAVG
        '
        Me.rbAVG.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbAVG.AutoSize = True
        Me.rbAVG.Location = New System.Drawing.Point(102, 3)
        Me.rbAVG.Margin = New System.Windows.Forms.Padding(3, 3, 20, 3)
        Me.rbAVG.Name = "rbAVG"
        Me.rbAVG.Size = New System.Drawing.Size(109, 21)
        Me.rbAVG.TabIndex = 16
        Me.rbAVG.Text = "Durchschnitt"
        Me.rbAVG.UseVisualStyleBackColor = True
        '
        'rbSD
        '
        Me.rbSD.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbSD.AutoSize = True
        Me.rbSD.Location = New System.Drawing.Point(234, 3)
        Me.rbSD.Margin = New System.Windows.Forms.Padding(3, 3, 20, 3)
        Me.rbSD.Name = "rbSD"
        Me.rbSD.Size = New System.Drawing.Size(163, 21)
        Me.rbSD.TabIndex = 17
        Me.rbSD.Text = "Standardabweichung"
        Me.rbSD.UseVisualStyleBackColor = True
        '
        'rbES
        '
        Me.rbES.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.rbES.AutoSize = True
        Me.rbES.Location = New System.Drawing.Point(420, 3)
        Me.rbES.Name = "rbES"
        Me.rbES.Size = New System.Drawing.Size(102, 21)
        Me.rbES.TabIndex = 18
        Me.rbES.Text = "Spannweite"
        Me.rbES.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.Controls.Add(Me.bschliessen)
        Me.Panel1.Controls.Add(Me.bcsv)
        Me.Panel1.Controls.Add(Me.vcsv)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1134, 63)
        Me.Panel1.TabIndex = 19
        '
        'bcsv
        '
        Me.bcsv.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bcsv.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bcsv.Image = My.Resources.Resources.oeffnen_16
        Me.bcsv.Location = New System.Drawing.Point(567, 20)
        Me.bcsv.Name = "bcsv"
        Me.bcsv.Size = New System.Drawing.Size(87, 26)
        Me.bcsv.TabIndex = 14
        Me.bcsv.TabStop = False
        Me.bcsv.Text = " Öffnen"
        Me.bcsv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bcsv.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bcsv.UseVisualStyleBackColor = True
        '
        'bschliessen
        '
        Me.bschliessen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.bschliessen.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bschliessen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bschliessen.Image = My.Resources.Resources.close
        Me.bschliessen.Location = New System.Drawing.Point(1032, 10)
        Me.bschliessen.Name = "bschliessen"
        Me.bschliessen.Size = New System.Drawing.Size(90, 44)
        Me.bschliessen.TabIndex = 1322
        Me.bschliessen.TabStop = False
        Me.bschliessen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bschliessen.UseVisualStyleBackColor = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.Controls.Add(Me.rbShot)
        Me.FlowLayoutPanel1.Controls.Add(Me.rbAVG)
        Me.FlowLayoutPanel1.Controls.Add(Me.rbSD)
        Me.FlowLayoutPanel1.Controls.Add(Me.rbES)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(206, 670)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(730, 44)
        Me.FlowLayoutPanel1.TabIndex = 20
        '
        'FCHRONO1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.bschliessen
        Me.ClientSize = New System.Drawing.Size(1134, 761)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lseries)
        Me.Controls.Add(Me.clbSeries)
        Me.Controls.Add(Me.dgvSeries)
        Me.Controls.Add(Me.chartSeries)
        Me.Font = New System.Drawing.Font("Arial", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MinimumSize = New System.Drawing.Size(1000, 635)
        Me.Name = "FCHRONO1"
        Me.Text = "MagnetoSpeed Reader"
        CType(Me.chartSeries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSeries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chartSeries As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents dgvSeries As System.Windows.Forms.DataGridView
    Friend WithEvents bez As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents wert As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents vcsv As System.Windows.Forms.TextBox
    Friend WithEvents clbSeries As System.Windows.Forms.CheckedListBox
    Friend WithEvents lseries As System.Windows.Forms.Label
    Friend WithEvents rbShot As System.Windows.Forms.RadioButton
    Friend WithEvents rbAVG As System.Windows.Forms.RadioButton
    Friend WithEvents rbSD As System.Windows.Forms.RadioButton
    Friend WithEvents rbES As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents bcsv As System.Windows.Forms.Button
    Friend WithEvents bschliessen As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
End Class
