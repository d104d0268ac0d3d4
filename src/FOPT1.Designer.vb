<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FOPT1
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
        Me.bcancel = New System.Windows.Forms.Button()
        Me.bok = New System.Windows.Forms.Button()
        Me.gbanschussscheibe = New System.Windows.Forms.GroupBox()
        Me.rbAnschussScheibe05 = New System.Windows.Forms.RadioButton()
        Me.pbschussbild = New System.Windows.Forms.PictureBox()
        Me.rbAnschussScheibe11 = New System.Windows.Forms.RadioButton()
        Me.rbAnschussScheibe20 = New System.Windows.Forms.RadioButton()
        Me.rbAnschussScheibe10 = New System.Windows.Forms.RadioButton()
        Me.rbAnschussScheibe0 = New System.Windows.Forms.RadioButton()
        Me.gbsprache = New System.Windows.Forms.GroupBox()
        Me.ospracheus = New System.Windows.Forms.RadioButton()
        Me.osprachede = New System.Windows.Forms.RadioButton()
        Me.gbeinheiten = New System.Windows.Forms.GroupBox()
        Me.oeinheitimperial = New System.Windows.Forms.RadioButton()
        Me.oeinheitmetrisch = New System.Windows.Forms.RadioButton()
        Me.gbdatenfpad = New System.Windows.Forms.GroupBox()
        Me.bdatenpfad = New System.Windows.Forms.Button()
        Me.txtdatenpfad = New System.Windows.Forms.TextBox()
        Me.gbwaehrung = New System.Windows.Forms.GroupBox()
        Me.owaehrungCHF = New System.Windows.Forms.RadioButton()
        Me.owaehrungGBP = New System.Windows.Forms.RadioButton()
        Me.owaehrungUSD = New System.Windows.Forms.RadioButton()
        Me.owaehrungEUR = New System.Windows.Forms.RadioButton()
        Me.gbanschussscheibe.SuspendLayout()
        CType(Me.pbschussbild, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbsprache.SuspendLayout()
        Me.gbeinheiten.SuspendLayout()
        Me.gbdatenfpad.SuspendLayout()
        Me.gbwaehrung.SuspendLayout()
        Me.SuspendLayout()
        '
        'bcancel
        '
        Me.bcancel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bcancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bcancel.Image = My.Resources.Resources.dialog_cancel_3_32
        Me.bcancel.Location = New System.Drawing.Point(629, 70)
        Me.bcancel.Margin = New System.Windows.Forms.Padding(4)
        Me.bcancel.Name = "bcancel"
        Me.bcancel.Size = New System.Drawing.Size(90, 44)
        Me.bcancel.TabIndex = 1151
        Me.bcancel.TabStop = False
        Me.bcancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bcancel.UseVisualStyleBackColor = True
        '
        'bok
        '
        Me.bok.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bok.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bok.Image = My.Resources.Resources.dialog_accept_32
        Me.bok.Location = New System.Drawing.Point(629, 23)
        Me.bok.Margin = New System.Windows.Forms.Padding(4)
        Me.bok.Name = "bok"
        Me.bok.Size = New System.Drawing.Size(90, 44)
        Me.bok.TabIndex = 1150
        Me.bok.TabStop = False
        Me.bok.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bok.UseVisualStyleBackColor = True
        '
        'gbanschussscheibe
        '
        Me.gbanschussscheibe.Controls.Add(Me.rbAnschussScheibe05)
        Me.gbanschussscheibe.Controls.Add(Me.pbschussbild)
        Me.gbanschussscheibe.Controls.Add(Me.rbAnschussScheibe11)
        Me.gbanschussscheibe.Controls.Add(Me.rbAnschussScheibe20)
        Me.gbanschussscheibe.Controls.Add(Me.rbAnschussScheibe10)
        Me.gbanschussscheibe.Controls.Add(Me.rbAnschussScheibe0)
        Me.gbanschussscheibe.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbanschussscheibe.Location = New System.Drawing.Point(14, 213)
        Me.gbanschussscheibe.Margin = New System.Windows.Forms.Padding(4)
        Me.gbanschussscheibe.Name = "gbanschussscheibe"
        Me.gbanschussscheibe.Padding = New System.Windows.Forms.Padding(4)
        Me.gbanschussscheibe.Size = New System.Drawing.Size(705, 341)
        Me.gbanschussscheibe.TabIndex = 1152
        Me.gbanschussscheibe.TabStop = False
        Me.gbanschussscheibe.Text = "Anschuss-Scheibe"
        '
        'rbAnschussScheibe05
        '
        Me.rbAnschussScheibe05.AutoSize = True
        Me.rbAnschussScheibe05.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAnschussScheibe05.Location = New System.Drawing.Point(24, 160)
        Me.rbAnschussScheibe05.Margin = New System.Windows.Forms.Padding(4)
        Me.rbAnschussScheibe05.Name = "rbAnschussScheibe05"
        Me.rbAnschussScheibe05.Size = New System.Drawing.Size(89, 20)
        Me.rbAnschussScheibe05.TabIndex = 1154
        Me.rbAnschussScheibe05.TabStop = True
        Me.rbAnschussScheibe05.Text = "Scheibe 5"
        Me.rbAnschussScheibe05.UseVisualStyleBackColor = True
        '
        'pbschussbild
        '
        Me.pbschussbild.Location = New System.Drawing.Point(336, 40)
        Me.pbschussbild.Name = "pbschussbild"
        Me.pbschussbild.Size = New System.Drawing.Size(363, 291)
        Me.pbschussbild.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pbschussbild.TabIndex = 1153
        Me.pbschussbild.TabStop = False
        '
        'rbAnschussScheibe11
        '
        Me.rbAnschussScheibe11.AutoSize = True
        Me.rbAnschussScheibe11.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAnschussScheibe11.Location = New System.Drawing.Point(24, 100)
        Me.rbAnschussScheibe11.Margin = New System.Windows.Forms.Padding(4)
        Me.rbAnschussScheibe11.Name = "rbAnschussScheibe11"
        Me.rbAnschussScheibe11.Size = New System.Drawing.Size(249, 20)
        Me.rbAnschussScheibe11.TabIndex = 3
        Me.rbAnschussScheibe11.TabStop = True
        Me.rbAnschussScheibe11.Text = "Scheibe 3 (8 cm Quadrat für 200m)"
        Me.rbAnschussScheibe11.UseVisualStyleBackColor = True
        '
        'rbAnschussScheibe20
        '
        Me.rbAnschussScheibe20.AutoSize = True
        Me.rbAnschussScheibe20.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAnschussScheibe20.Location = New System.Drawing.Point(24, 130)
        Me.rbAnschussScheibe20.Margin = New System.Windows.Forms.Padding(4)
        Me.rbAnschussScheibe20.Name = "rbAnschussScheibe20"
        Me.rbAnschussScheibe20.Size = New System.Drawing.Size(215, 20)
        Me.rbAnschussScheibe20.TabIndex = 2
        Me.rbAnschussScheibe20.TabStop = True
        Me.rbAnschussScheibe20.Text = "Scheibe 4 (Quadrate bis 8cm)"
        Me.rbAnschussScheibe20.UseVisualStyleBackColor = True
        '
        'rbAnschussScheibe10
        '
        Me.rbAnschussScheibe10.AutoSize = True
        Me.rbAnschussScheibe10.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAnschussScheibe10.Location = New System.Drawing.Point(24, 70)
        Me.rbAnschussScheibe10.Margin = New System.Windows.Forms.Padding(4)
        Me.rbAnschussScheibe10.Name = "rbAnschussScheibe10"
        Me.rbAnschussScheibe10.Size = New System.Drawing.Size(249, 20)
        Me.rbAnschussScheibe10.TabIndex = 1
        Me.rbAnschussScheibe10.TabStop = True
        Me.rbAnschussScheibe10.Text = "Scheibe 2 (4 cm Quadrat für 100m)"
        Me.rbAnschussScheibe10.UseVisualStyleBackColor = True
        '
        'rbAnschussScheibe0
        '
        Me.rbAnschussScheibe0.AutoSize = True
        Me.rbAnschussScheibe0.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAnschussScheibe0.Location = New System.Drawing.Point(24, 40)
        Me.rbAnschussScheibe0.Margin = New System.Windows.Forms.Padding(4)
        Me.rbAnschussScheibe0.Name = "rbAnschussScheibe0"
        Me.rbAnschussScheibe0.Size = New System.Drawing.Size(305, 20)
        Me.rbAnschussScheibe0.TabIndex = 0
        Me.rbAnschussScheibe0.TabStop = True
        Me.rbAnschussScheibe0.Text = "Scheibe 1 (mit Raster und 4cm Hochschuss)"
        Me.rbAnschussScheibe0.UseVisualStyleBackColor = True
        '
        'gbsprache
        '
        Me.gbsprache.Controls.Add(Me.ospracheus)
        Me.gbsprache.Controls.Add(Me.osprachede)
        Me.gbsprache.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbsprache.Location = New System.Drawing.Point(14, 23)
        Me.gbsprache.Name = "gbsprache"
        Me.gbsprache.Size = New System.Drawing.Size(133, 91)
        Me.gbsprache.TabIndex = 1153
        Me.gbsprache.TabStop = False
        Me.gbsprache.Text = "Sprache"
        '
        'ospracheus
        '
        Me.ospracheus.Appearance = System.Windows.Forms.Appearance.Button
        Me.ospracheus.FlatAppearance.BorderSize = 0
        Me.ospracheus.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.ospracheus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ospracheus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ospracheus.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ospracheus.Image = My.Resources.Resources.flag_us_24
        Me.ospracheus.Location = New System.Drawing.Point(70, 30)
        Me.ospracheus.Name = "ospracheus"
        Me.ospracheus.Size = New System.Drawing.Size(40, 35)
        Me.ospracheus.TabIndex = 1
        Me.ospracheus.UseVisualStyleBackColor = True
        '
        'osprachede
        '
        Me.osprachede.Appearance = System.Windows.Forms.Appearance.Button
        Me.osprachede.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.osprachede.FlatAppearance.BorderSize = 0
        Me.osprachede.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.osprachede.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.osprachede.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.osprachede.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.osprachede.Image = My.Resources.Resources.flag_de_24
        Me.osprachede.Location = New System.Drawing.Point(24, 30)
        Me.osprachede.Name = "osprachede"
        Me.osprachede.Size = New System.Drawing.Size(40, 35)
        Me.osprachede.TabIndex = 0
        Me.osprachede.UseVisualStyleBackColor = True
        '
        'gbeinheiten
        '
        Me.gbeinheiten.Controls.Add(Me.oeinheitimperial)
        Me.gbeinheiten.Controls.Add(Me.oeinheitmetrisch)
        Me.gbeinheiten.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbeinheiten.Location = New System.Drawing.Point(153, 23)
        Me.gbeinheiten.Name = "gbeinheiten"
        Me.gbeinheiten.Size = New System.Drawing.Size(227, 91)
        Me.gbeinheiten.TabIndex = 1154
        Me.gbeinheiten.TabStop = False
        Me.gbeinheiten.Text = "Einheiten"
        '
        'oeinheitimperial
        '
        Me.oeinheitimperial.AutoSize = True
        Me.oeinheitimperial.Enabled = False
        Me.oeinheitimperial.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.oeinheitimperial.Location = New System.Drawing.Point(134, 37)
        Me.oeinheitimperial.Margin = New System.Windows.Forms.Padding(4)
        Me.oeinheitimperial.Name = "oeinheitimperial"
        Me.oeinheitimperial.Size = New System.Drawing.Size(75, 20)
        Me.oeinheitimperial.TabIndex = 4
        Me.oeinheitimperial.Text = "Imperial"
        Me.oeinheitimperial.UseVisualStyleBackColor = True
        '
        'oeinheitmetrisch
        '
        Me.oeinheitmetrisch.AutoSize = True
        Me.oeinheitmetrisch.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.oeinheitmetrisch.Location = New System.Drawing.Point(20, 37)
        Me.oeinheitmetrisch.Margin = New System.Windows.Forms.Padding(4)
        Me.oeinheitmetrisch.Name = "oeinheitmetrisch"
        Me.oeinheitmetrisch.Size = New System.Drawing.Size(79, 20)
        Me.oeinheitmetrisch.TabIndex = 3
        Me.oeinheitmetrisch.Text = "Metrisch"
        Me.oeinheitmetrisch.UseVisualStyleBackColor = True
        '
        'gbdatenfpad
        '
        Me.gbdatenfpad.Controls.Add(Me.bdatenpfad)
        Me.gbdatenfpad.Controls.Add(Me.txtdatenpfad)
        Me.gbdatenfpad.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbdatenfpad.Location = New System.Drawing.Point(14, 129)
        Me.gbdatenfpad.Name = "gbdatenfpad"
        Me.gbdatenfpad.Size = New System.Drawing.Size(705, 77)
        Me.gbdatenfpad.TabIndex = 1155
        Me.gbdatenfpad.TabStop = False
        Me.gbdatenfpad.Text = "Datenpfad für Ladungen"
        '
        'bdatenpfad
        '
        Me.bdatenpfad.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bdatenpfad.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bdatenpfad.Image = My.Resources.Resources.folder_favorites_22
        Me.bdatenpfad.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bdatenpfad.Location = New System.Drawing.Point(524, 34)
        Me.bdatenpfad.Name = "bdatenpfad"
        Me.bdatenpfad.Size = New System.Drawing.Size(93, 33)
        Me.bdatenpfad.TabIndex = 26
        Me.bdatenpfad.TabStop = False
        Me.bdatenpfad.Text = " Ändern"
        Me.bdatenpfad.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.bdatenpfad.UseVisualStyleBackColor = True
        '
        'txtdatenpfad
        '
        Me.txtdatenpfad.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdatenpfad.ForeColor = System.Drawing.Color.Navy
        Me.txtdatenpfad.Location = New System.Drawing.Point(24, 39)
        Me.txtdatenpfad.Name = "txtdatenpfad"
        Me.txtdatenpfad.ReadOnly = True
        Me.txtdatenpfad.Size = New System.Drawing.Size(469, 22)
        Me.txtdatenpfad.TabIndex = 15
        '
        'gbwaehrung
        '
        Me.gbwaehrung.Controls.Add(Me.owaehrungCHF)
        Me.gbwaehrung.Controls.Add(Me.owaehrungGBP)
        Me.gbwaehrung.Controls.Add(Me.owaehrungUSD)
        Me.gbwaehrung.Controls.Add(Me.owaehrungEUR)
        Me.gbwaehrung.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbwaehrung.Location = New System.Drawing.Point(386, 23)
        Me.gbwaehrung.Name = "gbwaehrung"
        Me.gbwaehrung.Size = New System.Drawing.Size(162, 91)
        Me.gbwaehrung.TabIndex = 1156
        Me.gbwaehrung.TabStop = False
        Me.gbwaehrung.Text = "Währung"
        '
        'owaehrungCHF
        '
        Me.owaehrungCHF.AutoSize = True
        Me.owaehrungCHF.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.owaehrungCHF.Location = New System.Drawing.Point(20, 64)
        Me.owaehrungCHF.Margin = New System.Windows.Forms.Padding(4)
        Me.owaehrungCHF.Name = "owaehrungCHF"
        Me.owaehrungCHF.Size = New System.Drawing.Size(54, 20)
        Me.owaehrungCHF.TabIndex = 6
        Me.owaehrungCHF.Text = "CHF"
        Me.owaehrungCHF.UseVisualStyleBackColor = True
        '
        'owaehrungGBP
        '
        Me.owaehrungGBP.AutoSize = True
        Me.owaehrungGBP.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.owaehrungGBP.Location = New System.Drawing.Point(82, 65)
        Me.owaehrungGBP.Margin = New System.Windows.Forms.Padding(4)
        Me.owaehrungGBP.Name = "owaehrungGBP"
        Me.owaehrungGBP.Size = New System.Drawing.Size(55, 20)
        Me.owaehrungGBP.TabIndex = 5
        Me.owaehrungGBP.Text = "GBP"
        Me.owaehrungGBP.UseVisualStyleBackColor = True
        '
        'owaehrungUSD
        '
        Me.owaehrungUSD.AutoSize = True
        Me.owaehrungUSD.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.owaehrungUSD.Location = New System.Drawing.Point(82, 37)
        Me.owaehrungUSD.Margin = New System.Windows.Forms.Padding(4)
        Me.owaehrungUSD.Name = "owaehrungUSD"
        Me.owaehrungUSD.Size = New System.Drawing.Size(54, 20)
        Me.owaehrungUSD.TabIndex = 4
        Me.owaehrungUSD.Text = "USD"
        Me.owaehrungUSD.UseVisualStyleBackColor = True
        '
        'owaehrungEUR
        '
        Me.owaehrungEUR.AutoSize = True
        Me.owaehrungEUR.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.owaehrungEUR.Location = New System.Drawing.Point(20, 37)
        Me.owaehrungEUR.Margin = New System.Windows.Forms.Padding(4)
        Me.owaehrungEUR.Name = "owaehrungEUR"
        Me.owaehrungEUR.Size = New System.Drawing.Size(54, 20)
        Me.owaehrungEUR.TabIndex = 3
        Me.owaehrungEUR.Text = "EUR"
        Me.owaehrungEUR.UseVisualStyleBackColor = True
        '
        'FOPT1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(743, 561)
        Me.Controls.Add(Me.gbwaehrung)
        Me.Controls.Add(Me.gbdatenfpad)
        Me.Controls.Add(Me.gbeinheiten)
        Me.Controls.Add(Me.gbsprache)
        Me.Controls.Add(Me.gbanschussscheibe)
        Me.Controls.Add(Me.bcancel)
        Me.Controls.Add(Me.bok)
        Me.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "FOPT1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Optionen"
        Me.gbanschussscheibe.ResumeLayout(False)
        Me.gbanschussscheibe.PerformLayout()
        CType(Me.pbschussbild, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbsprache.ResumeLayout(False)
        Me.gbeinheiten.ResumeLayout(False)
        Me.gbeinheiten.PerformLayout()
        Me.gbdatenfpad.ResumeLayout(False)
        Me.gbdatenfpad.PerformLayout()
        Me.gbwaehrung.ResumeLayout(False)
        Me.gbwaehrung.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents bcancel As Button
    Friend WithEvents bok As Button
    Friend WithEvents gbanschussscheibe As GroupBox
    Friend WithEvents rbAnschussScheibe0 As RadioButton
    Friend WithEvents rbAnschussScheibe10 As RadioButton
    Friend WithEvents rbAnschussScheibe20 As RadioButton
    Friend WithEvents rbAnschussScheibe11 As RadioButton
    Friend WithEvents pbschussbild As PictureBox
    Friend WithEvents gbsprache As GroupBox
    Friend WithEvents osprachede As RadioButton
    Friend WithEvents ospracheus As RadioButton
    Friend WithEvents gbeinheiten As GroupBox
    Friend WithEvents oeinheitimperial As RadioButton
    Friend WithEvents oeinheitmetrisch As RadioButton
    Friend WithEvents gbdatenfpad As GroupBox
    Friend WithEvents txtdatenpfad As TextBox
    Friend WithEvents bdatenpfad As Button
    Friend WithEvents gbwaehrung As GroupBox
    Friend WithEvents owaehrungGBP As RadioButton
    Friend WithEvents owaehrungUSD As RadioButton
    Friend WithEvents owaehrungEUR As RadioButton
    Friend WithEvents owaehrungCHF As RadioButton
    Friend WithEvents rbAnschussScheibe05 As RadioButton
End Class
