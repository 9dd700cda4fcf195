Partial Public Class frmPanelBuilder

#Region "Form Properties"
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Protected rather than Friend, so a form derived from this one can reach the toolbar.
    ''' Narrowing the access breaks any such derived form.
    ''' </summary>
    Protected WithEvents MnuToolBar As System.Windows.Forms.ToolStrip
    ''' <summary>
    ''' Public, unlike the other toolbar buttons, so code outside this assembly can reach the help
    ''' button.
    ''' </summary>
    Public WithEvents btHelp As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' Protected like the toolbar, so derived forms can reach the panel context menu.
    ''' </summary>
    Protected WithEvents mnuPopupPanel As System.Windows.Forms.ContextMenuStrip
#End Region

End Class
