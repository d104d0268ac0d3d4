<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FNOTIZ1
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
        Me.txtnotiz = New System.Windows.Forms.TextBox()
        Me.bcancel = New System.Windows.Forms.Button()
        Me.bok = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtnotiz
        '
        Me.txtnotiz.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtnotiz.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnotiz.ForeColor = System.Drawing.Color.Navy
        Me.txtnotiz.Location = New System.Drawing.Point(12, 12)
        Me.txtnotiz.Multiline = True
        Me.txtnotiz.Name = "txtnotiz"
        Me.txtnotiz.Size = New System.Drawing.Size(479, 223)
        Me.txtnotiz.TabIndex = 1150
        '
        'bcancel
        '
        Me.bcancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bcancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bcancel.Image = Global.Reloada.My.Resources.Resources.dialog_cancel_3_32
        Me.bcancel.Location = New System.Drawing.Point(509, 59)
        Me.bcancel.Name = "bcancel"
        Me.bcancel.Size = New System.Drawing.Size(90, 44)
        Me.bcancel.TabIndex = 1149
        Me.bcancel.TabStop = False
        Me.bcancel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bcancel.UseVisualStyleBackColor = True
        '
        'bok
        '
        Me.bok.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bok.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.bok.Image = Global.Reloada.My.Resources.Resources.dialog_accept_32
        Me.bok.Location = New System.Drawing.Point(509, 12)
        Me.bok.Name = "bok"
        Me.bok.Size = New System.Drawing.Size(90, 44)
        Me.bok.TabIndex = 1148
        Me.bok.TabStop = False
        Me.bok.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.bok.UseVisualStyleBackColor = True
        '
        'FNOTIZ1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(611, 247)
        Me.Controls.Add(Me.txtnotiz)
        Me.Controls.Add(Me.bcancel)
        Me.Controls.Add(Me.bok)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FNOTIZ1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Notiz"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bcancel As Button
    Friend WithEvents bok As Button
    Friend WithEvents txtnotiz As TextBox
End Class
