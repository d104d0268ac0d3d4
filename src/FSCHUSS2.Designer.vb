<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FSCHUSS2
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FSCHUSS2))
        Me.clabelsausblenden = New System.Windows.Forms.CheckBox()
        Me.bschliessen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'clabelsausblenden
        '
        Me.clabelsausblenden.AutoSize = True
        Me.clabelsausblenden.Location = New System.Drawing.Point(24, 36)
        Me.clabelsausblenden.Name = "clabelsausblenden"
        Me.clabelsausblenden.Size = New System.Drawing.Size(184, 20)
        Me.clabelsausblenden.TabIndex = 0
        Me.clabelsausblenden.Text = "Beschriftung ausblenden"
        Me.clabelsausblenden.UseVisualStyleBackColor = True
        '
        'bschliessen
        '
        Me.bschliessen.BackColor = System.Drawing.Color.WhiteSmoke
        Me.bschliessen.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bschliessen.Image = Global.Reloada.My.Resources.Resources.close
        Me.bschliessen.Location = New System.Drawing.Point(259, 23)
        Me.bschliessen.Name = "bschliessen"
        Me.bschliessen.Size = New System.Drawing.Size(90, 44)
        Me.bschliessen.TabIndex = 3
        Me.bschliessen.TabStop = False
        Me.bschliessen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bschliessen.UseVisualStyleBackColor = False
        '
        'FSCHUSS2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(361, 145)
        Me.Controls.Add(Me.bschliessen)
        Me.Controls.Add(Me.clabelsausblenden)
        Me.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FSCHUSS2"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Optionen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents clabelsausblenden As System.Windows.Forms.CheckBox
    Friend WithEvents bschliessen As System.Windows.Forms.Button
End Class
