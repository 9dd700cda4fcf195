<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTileOption
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTileOption))
        Me.optBoth = New System.Windows.Forms.RadioButton
        Me.optInside = New System.Windows.Forms.RadioButton
        Me.optOutside = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.optStandard = New System.Windows.Forms.RadioButton
        Me.optLowemitting = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'optBoth
        '
        Me.optBoth.AutoSize = True
        Me.optBoth.Checked = True
        Me.optBoth.Location = New System.Drawing.Point(19, 19)
        Me.optBoth.Name = "optBoth"
        Me.optBoth.Size = New System.Drawing.Size(153, 17)
        Me.optBoth.TabIndex = 0
        Me.optBoth.TabStop = True
        Me.optBoth.Text = "Add 7.5"" Tile to Both Sides"
        Me.optBoth.UseVisualStyleBackColor = True
        '
        'optInside
        '
        Me.optInside.AutoSize = True
        Me.optInside.Location = New System.Drawing.Point(19, 42)
        Me.optInside.Name = "optInside"
        Me.optInside.Size = New System.Drawing.Size(154, 17)
        Me.optInside.TabIndex = 1
        Me.optInside.Text = "Add 7.5"" Tile to Inside Only"
        Me.optInside.UseVisualStyleBackColor = True
        '
        'optOutside
        '
        Me.optOutside.AutoSize = True
        Me.optOutside.Location = New System.Drawing.Point(19, 65)
        Me.optOutside.Name = "optOutside"
        Me.optOutside.Size = New System.Drawing.Size(162, 17)
        Me.optOutside.TabIndex = 2
        Me.optOutside.Text = "Add 7.5"" Tile to Outside Only"
        Me.optOutside.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optBoth)
        Me.GroupBox1.Controls.Add(Me.optOutside)
        Me.GroupBox1.Controls.Add(Me.optInside)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 86)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(206, 95)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tile Location"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(62, 187)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(73, 20)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "Close"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optStandard)
        Me.GroupBox2.Controls.Add(Me.optLowemitting)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(206, 68)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tackable Fabric Tile"
        '
        'optStandard
        '
        Me.optStandard.AutoSize = True
        Me.optStandard.Checked = True
        Me.optStandard.Location = New System.Drawing.Point(19, 19)
        Me.optStandard.Name = "optStandard"
        Me.optStandard.Size = New System.Drawing.Size(68, 17)
        Me.optStandard.TabIndex = 0
        Me.optStandard.TabStop = True
        Me.optStandard.Text = "Standard"
        Me.optStandard.UseVisualStyleBackColor = True
        '
        'optLowemitting
        '
        Me.optLowemitting.AutoSize = True
        Me.optLowemitting.Location = New System.Drawing.Point(19, 42)
        Me.optLowemitting.Name = "optLowemitting"
        Me.optLowemitting.Size = New System.Drawing.Size(104, 17)
        Me.optLowemitting.TabIndex = 1
        Me.optLowemitting.Text = "Low-emitting Tile"
        Me.optLowemitting.UseVisualStyleBackColor = True
        '
        'frmTileOption
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(216, 211)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTileOption"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pass-thru frame tile options"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents optBoth As System.Windows.Forms.RadioButton
    Friend WithEvents optInside As System.Windows.Forms.RadioButton
    Friend WithEvents optOutside As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents optStandard As System.Windows.Forms.RadioButton
    Friend WithEvents optLowemitting As System.Windows.Forms.RadioButton
End Class
