Partial Class FormMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripButtonDraw As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonLine As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonPreview As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSeiyaText As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSquare As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabChujiClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabCometClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabDocCls As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabHtbCls As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabHtbOpn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabHtbSav As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabMountainClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabMountainsNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabMountainsSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabMountainsSet As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabReadmeClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabTextClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabTextOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabTextSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabTextSet As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabWebBack As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabWebBck As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabWebClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTAｂWebCls As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabWebFoward As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabWebFwd As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabWebHom As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonTabWebHome As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonText As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonUndo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripEditComet As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripEditMountains As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripMenuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemChuji As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItemCloseText As System.Windows.Forms.ToolStripMenuItem
End Class
