<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FLADELEITER1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FLADELEITER1))
        Me.txtladungvon = New System.Windows.Forms.TextBox()
        Me.lladungvon = New System.Windows.Forms.Label()
        Me.lladungbis = New System.Windows.Forms.Label()
        Me.txtladungbis = New System.Windows.Forms.TextBox()
        Me.lladungvongn = New System.Windows.Forms.Label()
        Me.lladungbisgn = New System.Windows.Forms.Label()
        Me.lsteigerunggn = New System.Windows.Forms.Label()
        Me.txtsteigerung = New System.Windows.Forms.TextBox()
        Me.lsteigerung = New System.Windows.Forms.Label()
        Me.lladung = New System.Windows.Forms.Label()
        Me.bok = New System.Windows.Forms.Button()
        Me.bcancel = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtladungvon
        '
        Me.txtladungvon.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtladungvon.ForeColor = System.Drawing.Color.Navy
        Me.txtladungvon.Location = New System.Drawing.Point(253, 59)
        Me.txtladungvon.Name = "txtladungvon"
        Me.txtladungvon.Size = New System.Drawing.Size(53, 23)
        Me.txtladungvon.TabIndex = 1150
        Me.txtladungvon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lladungvon
        '
        Me.lladungvon.AutoSize = True
        Me.lladungvon.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lladungvon.Location = New System.Drawing.Point(155, 62)
        Me.lladungvon.Name = "lladungvon"
        Me.lladungvon.Size = New System.Drawing.Size(83, 16)
        Me.lladungvon.TabIndex = 1151
        Me.lladungvon.Text = "Ladung von"
        '
        'lladungbis
        '
        Me.lladungbis.AutoSize = True
        Me.lladungbis.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lladungbis.Location = New System.Drawing.Point(155, 91)
        Me.lladungbis.Name = "lladungbis"
        Me.lladungbis.Size = New System.Drawing.Size(78, 16)
        Me.lladungbis.TabIndex = 1152
        Me.lladungbis.Text = "Ladung bis"
        '
        'txtladungbis
        '
        Me.txtladungbis.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtladungbis.ForeColor = System.Drawing.Color.Navy
        Me.txtladungbis.Location = New System.Drawing.Point(253, 88)
        Me.txtladungbis.Name = "txtladungbis"
        Me.txtladungbis.Size = New System.Drawing.Size(53, 23)
        Me.txtladungbis.TabIndex = 1153
        Me.txtladungbis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lladungvongn
        '
        Me.lladungvongn.AutoSize = True
        Me.lladungvongn.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lladungvongn.Location = New System.Drawing.Point(312, 62)
        Me.lladungvongn.Name = "lladungvongn"
        Me.lladungvongn.Size = New System.Drawing.Size(43, 16)
        Me.lladungvongn.TabIndex = 1154
        Me.lladungvongn.Text = "Grain"
        '
        'lladungbisgn
        '
        Me.lladungbisgn.AutoSize = True
        Me.lladungbisgn.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lladungbisgn.Location = New System.Drawing.Point(312, 91)
        Me.lladungbisgn.Name = "lladungbisgn"
        Me.lladungbisgn.Size = New System.Drawing.Size(43, 16)
        Me.lladungbisgn.TabIndex = 1155
        Me.lladungbisgn.Text = "Grain"
        '
        'lsteigerunggn
        '
        Me.lsteigerunggn.AutoSize = True
        Me.lsteigerunggn.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsteigerunggn.Location = New System.Drawing.Point(312, 132)
        Me.lsteigerunggn.Name = "lsteigerunggn"
        Me.lsteigerunggn.Size = New System.Drawing.Size(43, 16)
        Me.lsteigerunggn.TabIndex = 1158
        Me.lsteigerunggn.Text = "Grain"
        '
        'txtsteigerung
        '
        Me.txtsteigerung.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsteigerung.ForeColor = System.Drawing.Color.Navy
        Me.txtsteigerung.Location = New System.Drawing.Point(253, 129)
        Me.txtsteigerung.Name = "txtsteigerung"
        Me.txtsteigerung.Size = New System.Drawing.Size(53, 23)
        Me.txtsteigerung.TabIndex = 1157
        Me.txtsteigerung.Text = "0,5"
        Me.txtsteigerung.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lsteigerung
        '
        Me.lsteigerung.AutoSize = True
        Me.lsteigerung.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lsteigerung.Location = New System.Drawing.Point(155, 132)
        Me.lsteigerung.Name = "lsteigerung"
        Me.lsteigerung.Size = New System.Drawing.Size(77, 16)
        Me.lsteigerung.TabIndex = 1156
        Me.lsteigerung.Text = "Steigerung"
        '
        'lladung
        '
        Me.lladung.AutoSize = True
        Me.lladung.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lladung.Location = New System.Drawing.Point(12, 20)
        Me.lladung.Name = "lladung"
        Me.lladung.Size = New System.Drawing.Size(60, 16)
        Me.lladung.TabIndex = 1159
        Me.lladung.Text = "lladung"
        '
        'bok
        '
        Me.bok.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bok.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bok.Image = Global.Reloada.My.Resources.Resources.dialog_accept_32
        Me.bok.Location = New System.Drawing.Point(451, 59)
        Me.bok.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bok.Name = "bok"
        Me.bok.Size = New System.Drawing.Size(90, 44)
        Me.bok.TabIndex = 1148
        Me.bok.TabStop = False
        Me.bok.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bok.UseVisualStyleBackColor = False
        '
        'bcancel
        '
        Me.bcancel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bcancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bcancel.Image = Global.Reloada.My.Resources.Resources.dialog_cancel_3_32
        Me.bcancel.Location = New System.Drawing.Point(451, 104)
        Me.bcancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bcancel.Name = "bcancel"
        Me.bcancel.Size = New System.Drawing.Size(90, 44)
        Me.bcancel.TabIndex = 1149
        Me.bcancel.TabStop = False
        Me.bcancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bcancel.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.Reloada.My.Resources.Resources.applications_development_6_128
        Me.PictureBox1.Location = New System.Drawing.Point(12, 49)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(123, 135)
        Me.PictureBox1.TabIndex = 1160
        Me.PictureBox1.TabStop = False
        '
        'FLADELEITER1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.bcancel
        Me.ClientSize = New System.Drawing.Size(554, 231)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lladung)
        Me.Controls.Add(Me.lsteigerunggn)
        Me.Controls.Add(Me.txtsteigerung)
        Me.Controls.Add(Me.lsteigerung)
        Me.Controls.Add(Me.lladungbisgn)
        Me.Controls.Add(Me.lladungvongn)
        Me.Controls.Add(Me.txtladungbis)
        Me.Controls.Add(Me.lladungbis)
        Me.Controls.Add(Me.txtladungvon)
        Me.Controls.Add(Me.lladungvon)
        Me.Controls.Add(Me.bcancel)
        Me.Controls.Add(Me.bok)
        Me.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FLADELEITER1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ladeleiter erstellen"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents bcancel As Button
    Friend WithEvents bok As Button
    Friend WithEvents txtladungvon As TextBox
    Friend WithEvents lladungvon As Label
    Friend WithEvents lladungbis As Label
    Friend WithEvents txtladungbis As TextBox
    Friend WithEvents lladungvongn As Label
    Friend WithEvents lladungbisgn As Label
    Friend WithEvents lsteigerunggn As Label
    Friend WithEvents txtsteigerung As TextBox
    Friend WithEvents lsteigerung As Label
    Friend WithEvents lladung As Label
    Friend WithEvents PictureBox1 As PictureBox
End Class
