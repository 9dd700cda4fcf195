<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HAPAD
    Inherits DragButton.PBDragButton

    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.picOption, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picOption
        '
        Me.picOption.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picOption.Location = New System.Drawing.Point(97, 2)
        Me.picOption.Size = New System.Drawing.Size(11, 11)
        '
        'lnLeft
        '
        Me.lnLeft.Size = New System.Drawing.Size(1, 14)
        '
        'lnTop
        '
        Me.lnTop.Size = New System.Drawing.Size(108, 1)
        '
        'lnRight
        '
        Me.lnRight.Location = New System.Drawing.Point(109, 0)
        Me.lnRight.Size = New System.Drawing.Size(1, 15)
        '
        'lnBottom
        '
        Me.lnBottom.Location = New System.Drawing.Point(0, 14)
        Me.lnBottom.Size = New System.Drawing.Size(109, 1)
        '
        'ToolTip
        '
        Me.ToolTip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'HAPAD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Name = "HAPAD"
        Me.Size = New System.Drawing.Size(110, 15)
        CType(Me.picOption, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
