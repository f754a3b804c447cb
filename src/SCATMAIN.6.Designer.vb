Partial Class SCATMAIN
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripButton10 As ToolStripButton
    Friend WithEvents お問い合わせToolStripMenuItem As ToolStripMenuItem
End Class
