Partial Class stamform
    Inherits System.Windows.Forms.Form

    Friend WithEvents season_start_option As TabPage
    Friend WithEvents season_slut_option As TabPage
    Friend WithEvents mangler_option As TabPage
    Friend WithEvents tankning_option As TabPage
    Friend WithEvents arrangement_option As TabPage
    Friend WithEvents kontakt_option As TabPage
    Friend WithEvents syn_option As TabPage
    Friend WithEvents hist_option As TabPage
    Friend WithEvents alle_option As TabPage
    Friend WithEvents DataGridView_log As DataGridView
    Friend WithEvents TabControl2 As TabControl
    Friend WithEvents DataGridView_all As DataGridView
    Friend WithEvents DataGridView_rep As DataGridView
    Friend WithEvents DataGridView_season_start As DataGridView
    Friend WithEvents DataGridView_season_slut As DataGridView
    Friend WithEvents DataGridView_mangler As DataGridView
    Friend WithEvents DataGridView_tankning As DataGridView
    Friend WithEvents DataGridView_arrangement As DataGridView
    Friend WithEvents DataGridView_kontakt As DataGridView
    Friend WithEvents DataGridView_syn As DataGridView
    Friend WithEvents DataGridView_historie As DataGridView
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents Label18 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents keyno3 As TextBox
    Friend WithEvents keyno2 As TextBox
    Friend WithEvents keyno1 As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents enginesize As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents enginetype As TextBox
    Friend WithEvents tyresize As TextBox
    Friend WithEvents performance As TextBox
    Friend WithEvents weigth1 As TextBox
    Friend WithEvents Label32 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents Label30 As Label
End Class
