<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FINFO1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FINFO1))
        Me.bschliessen = New System.Windows.Forms.Button()
        Me.lcopyright = New System.Windows.Forms.Label()
        Me.pbspenden = New System.Windows.Forms.PictureBox()
        Me.lcopyright3 = New System.Windows.Forms.Label()
        Me.pbMobile = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.pbspenden, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbMobile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bschliessen
        '
        Me.bschliessen.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.bschliessen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bschliessen.FlatAppearance.BorderSize = 0
        Me.bschliessen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bschliessen.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bschliessen.Image = My.Resources.Resources.close_16
        Me.bschliessen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bschliessen.Location = New System.Drawing.Point(531, 3)
        Me.bschliessen.Name = "bschliessen"
        Me.bschliessen.Size = New System.Drawing.Size(25, 27)
        Me.bschliessen.TabIndex = 13
        Me.bschliessen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bschliessen.UseVisualStyleBackColor = False
        '
        'lcopyright
        '
        Me.lcopyright.BackColor = System.Drawing.Color.Transparent
        Me.lcopyright.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcopyright.ForeColor = System.Drawing.Color.White
        Me.lcopyright.Location = New System.Drawing.Point(12, 216)
        Me.lcopyright.Name = "lcopyright"
        Me.lcopyright.Size = New System.Drawing.Size(534, 18)
        Me.lcopyright.TabIndex = 14
        Me.lcopyright.Text = "lcopyright"
        Me.lcopyright.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbspenden
        '
        Me.pbspenden.BackColor = System.Drawing.Color.White
        Me.pbspenden.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbspenden.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbspenden.Image = My.Resources.Resources.paypal
        Me.pbspenden.Location = New System.Drawing.Point(414, 238)
        Me.pbspenden.Name = "pbspenden"
        Me.pbspenden.Size = New System.Drawing.Size(132, 62)
        Me.pbspenden.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.pbspenden.TabIndex = 16
        Me.pbspenden.TabStop = False
        '
        'lcopyright3
        '
        Me.lcopyright3.BackColor = System.Drawing.Color.Transparent
        Me.lcopyright3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lcopyright3.Font = New System.Drawing.Font("Verdana", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lcopyright3.ForeColor = System.Drawing.Color.White
        Me.lcopyright3.Location = New System.Drawing.Point(193, 252)
        Me.lcopyright3.Name = "lcopyright3"
        Me.lcopyright3.Size = New System.Drawing.Size(175, 29)
        Me.lcopyright3.TabIndex = 17
        Me.lcopyright3.Text = "Feedback:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "info@galleren.com"
        Me.lcopyright3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbMobile
        '
        Me.pbMobile.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbMobile.Image = CType(resources.GetObject("pbMobile.Image"), System.Drawing.Image)
        Me.pbMobile.Location = New System.Drawing.Point(15, 252)
        Me.pbMobile.Name = "pbMobile"
        Me.pbMobile.Size = New System.Drawing.Size(153, 48)
        Me.pbMobile.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbMobile.TabIndex = 1220
        Me.pbMobile.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(71, 53)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(160, 160)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 1221
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 35.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(241, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(290, 83)
        Me.Label1.TabIndex = 1222
        Me.Label1.Text = "RELOADA"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FINFO1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CancelButton = Me.bschliessen
        Me.ClientSize = New System.Drawing.Size(558, 312)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.pbMobile)
        Me.Controls.Add(Me.lcopyright3)
        Me.Controls.Add(Me.pbspenden)
        Me.Controls.Add(Me.lcopyright)
        Me.Controls.Add(Me.bschliessen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FINFO1"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Info"
        CType(Me.pbspenden, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbMobile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents bschliessen As Button
    Friend WithEvents lcopyright As Label
    Friend WithEvents pbspenden As PictureBox
    Friend WithEvents lcopyright3 As Label
    Friend WithEvents pbMobile As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label1 As Label
End Class
