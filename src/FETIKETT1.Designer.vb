<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FETIKETT1
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FETIKETT1))
        Me.bschliessen = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lhoehe = New System.Windows.Forms.Label()
        Me.txthoehe = New System.Windows.Forms.TextBox()
        Me.txtbreite = New System.Windows.Forms.TextBox()
        Me.lhoehe2 = New System.Windows.Forms.Label()
        Me.lbreite2 = New System.Windows.Forms.Label()
        Me.lbreite = New System.Windows.Forms.Label()
        Me.bdrucken = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsdrucken = New System.Windows.Forms.ToolStripButton()
        Me.pddrucken = New System.Drawing.Printing.PrintDocument()
        Me.cdatum = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'bschliessen
        '
        Me.bschliessen.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bschliessen.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bschliessen.Image = My.Resources.Resources.close
        Me.bschliessen.Location = New System.Drawing.Point(303, 37)
        Me.bschliessen.Name = "bschliessen"
        Me.bschliessen.Size = New System.Drawing.Size(90, 44)
        Me.bschliessen.TabIndex = 2
        Me.bschliessen.TabStop = False
        Me.bschliessen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bschliessen.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.cdatum)
        Me.Panel1.Controls.Add(Me.lhoehe)
        Me.Panel1.Controls.Add(Me.txthoehe)
        Me.Panel1.Controls.Add(Me.txtbreite)
        Me.Panel1.Controls.Add(Me.lhoehe2)
        Me.Panel1.Controls.Add(Me.lbreite2)
        Me.Panel1.Controls.Add(Me.lbreite)
        Me.Panel1.Location = New System.Drawing.Point(26, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(249, 151)
        Me.Panel1.TabIndex = 1224
        '
        'lhoehe
        '
        Me.lhoehe.AutoSize = True
        Me.lhoehe.Location = New System.Drawing.Point(24, 62)
        Me.lhoehe.Name = "lhoehe"
        Me.lhoehe.Size = New System.Drawing.Size(41, 16)
        Me.lhoehe.TabIndex = 1161
        Me.lhoehe.Text = "Höhe"
        '
        'txthoehe
        '
        Me.txthoehe.Enabled = False
        Me.txthoehe.ForeColor = System.Drawing.Color.Navy
        Me.txthoehe.Location = New System.Drawing.Point(87, 59)
        Me.txthoehe.Name = "txthoehe"
        Me.txthoehe.Size = New System.Drawing.Size(50, 23)
        Me.txthoehe.TabIndex = 1157
        Me.txthoehe.Text = "48"
        Me.txthoehe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtbreite
        '
        Me.txtbreite.Enabled = False
        Me.txtbreite.ForeColor = System.Drawing.Color.Navy
        Me.txtbreite.Location = New System.Drawing.Point(87, 24)
        Me.txtbreite.Name = "txtbreite"
        Me.txtbreite.Size = New System.Drawing.Size(50, 23)
        Me.txtbreite.TabIndex = 1156
        Me.txtbreite.Text = "100"
        Me.txtbreite.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lhoehe2
        '
        Me.lhoehe2.AutoSize = True
        Me.lhoehe2.Location = New System.Drawing.Point(143, 62)
        Me.lhoehe2.Name = "lhoehe2"
        Me.lhoehe2.Size = New System.Drawing.Size(30, 16)
        Me.lhoehe2.TabIndex = 1158
        Me.lhoehe2.Text = "mm"
        '
        'lbreite2
        '
        Me.lbreite2.AutoSize = True
        Me.lbreite2.Location = New System.Drawing.Point(143, 27)
        Me.lbreite2.Name = "lbreite2"
        Me.lbreite2.Size = New System.Drawing.Size(30, 16)
        Me.lbreite2.TabIndex = 1159
        Me.lbreite2.Text = "mm"
        '
        'lbreite
        '
        Me.lbreite.AutoSize = True
        Me.lbreite.Location = New System.Drawing.Point(24, 27)
        Me.lbreite.Name = "lbreite"
        Me.lbreite.Size = New System.Drawing.Size(45, 16)
        Me.lbreite.TabIndex = 1160
        Me.lbreite.Text = "Breite"
        '
        'bdrucken
        '
        Me.bdrucken.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bdrucken.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bdrucken.Image = My.Resources.Resources.drucken
        Me.bdrucken.Location = New System.Drawing.Point(303, 82)
        Me.bdrucken.Name = "bdrucken"
        Me.bdrucken.Size = New System.Drawing.Size(90, 44)
        Me.bdrucken.TabIndex = 1225
        Me.bdrucken.TabStop = False
        Me.bdrucken.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bdrucken.UseVisualStyleBackColor = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsdrucken})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(429, 25)
        Me.ToolStrip1.TabIndex = 1226
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsdrucken
        '
        Me.tsdrucken.Image = My.Resources.Resources.drucken_16
        Me.tsdrucken.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsdrucken.Name = "tsdrucken"
        Me.tsdrucken.Size = New System.Drawing.Size(71, 22)
        Me.tsdrucken.Text = "Drucken"
        '
        'pddrucken
        '
        Me.pddrucken.DocumentName = "RELOADA"
        '
        'cdatum
        '
        Me.cdatum.AutoSize = True
        Me.cdatum.Location = New System.Drawing.Point(27, 103)
        Me.cdatum.Name = "cdatum"
        Me.cdatum.Size = New System.Drawing.Size(210, 20)
        Me.cdatum.TabIndex = 1227
        Me.cdatum.Text = "Datum lt. Ladedaten drucken"
        Me.cdatum.UseVisualStyleBackColor = True
        '
        'FETIKETT1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.bschliessen
        Me.ClientSize = New System.Drawing.Size(429, 236)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.bdrucken)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.bschliessen)
        Me.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FETIKETT1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Etiketten"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bschliessen As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lhoehe As Label
    Friend WithEvents txthoehe As TextBox
    Friend WithEvents txtbreite As TextBox
    Friend WithEvents lhoehe2 As Label
    Friend WithEvents lbreite2 As Label
    Friend WithEvents lbreite As Label
    Friend WithEvents bdrucken As Button
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents tsdrucken As ToolStripButton
    Friend WithEvents pddrucken As Printing.PrintDocument
    Friend WithEvents cdatum As CheckBox
End Class
