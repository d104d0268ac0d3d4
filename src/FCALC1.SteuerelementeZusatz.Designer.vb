Partial Class FCALC1
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtLadungNotiz As System.Windows.Forms.TextBox
    Friend WithEvents lLadungNotiz As System.Windows.Forms.Label
    Friend WithEvents lLadnungPulvermenge_gr2 As System.Windows.Forms.Label
    Friend WithEvents txtLadungPulvermenge_gr As System.Windows.Forms.TextBox
    Friend WithEvents finfo As System.Windows.Forms.Panel
    Friend WithEvents fabstand As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents mensuche As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tssuche As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmsLadungFavorit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cladungFavorit As System.Windows.Forms.CheckBox
    Friend WithEvents txtkaliber As System.Windows.Forms.TextBox
    Friend WithEvents pbMobile As System.Windows.Forms.PictureBox
    Friend WithEvents txtLadungHuelsenvolumen As System.Windows.Forms.TextBox
    Friend WithEvents lLadungHuelsenvolumen_imp As System.Windows.Forms.Label
    Friend WithEvents lLadungHuelsenvolumen As System.Windows.Forms.Label
    Friend WithEvents tschrono As System.Windows.Forms.ToolStripButton
    Friend WithEvents menchrono As System.Windows.Forms.ToolStripMenuItem
End Class
