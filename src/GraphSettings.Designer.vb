<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GraphSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.PropertyGridEx1 = New PropertyGridEx.PropertyGridEx
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'PropertyGridEx1
        '
        Me.PropertyGridEx1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PropertyGridEx1.DocCommentDescription.AutoEllipsis = True
        Me.PropertyGridEx1.DocCommentDescription.Cursor = System.Windows.Forms.Cursors.Default
        Me.PropertyGridEx1.DocCommentDescription.Location = New System.Drawing.Point(3, 18)
        Me.PropertyGridEx1.DocCommentDescription.Name = ""
        Me.PropertyGridEx1.DocCommentDescription.Size = New System.Drawing.Size(144, 37)
        Me.PropertyGridEx1.DocCommentDescription.TabIndex = 1
        Me.PropertyGridEx1.DocCommentImage = Nothing
        Me.PropertyGridEx1.DocCommentTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.PropertyGridEx1.DocCommentTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PropertyGridEx1.DocCommentTitle.Location = New System.Drawing.Point(3, 3)
        Me.PropertyGridEx1.DocCommentTitle.Name = ""
        Me.PropertyGridEx1.DocCommentTitle.Size = New System.Drawing.Size(144, 15)
        Me.PropertyGridEx1.DocCommentTitle.TabIndex = 0
        Me.PropertyGridEx1.DocCommentTitle.UseMnemonic = False
        Me.PropertyGridEx1.Location = New System.Drawing.Point(0, -1)
        Me.PropertyGridEx1.Name = "PropertyGridEx1"
        Me.PropertyGridEx1.Size = New System.Drawing.Size(216, 427)
        Me.PropertyGridEx1.TabIndex = 0
        Me.PropertyGridEx1.ToolbarVisible = False
        Me.PropertyGridEx1.ToolStrip.AccessibleName = "ToolBar"
        Me.PropertyGridEx1.ToolStrip.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.PropertyGridEx1.ToolStrip.AllowMerge = False
        Me.PropertyGridEx1.ToolStrip.AutoSize = False
        Me.PropertyGridEx1.ToolStrip.CanOverflow = False
        Me.PropertyGridEx1.ToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.PropertyGridEx1.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.PropertyGridEx1.ToolStrip.Location = New System.Drawing.Point(0, 1)
        Me.PropertyGridEx1.ToolStrip.Name = ""
        Me.PropertyGridEx1.ToolStrip.Padding = New System.Windows.Forms.Padding(2, 0, 1, 0)
        Me.PropertyGridEx1.ToolStrip.Size = New System.Drawing.Size(150, 25)
        Me.PropertyGridEx1.ToolStrip.TabIndex = 1
        Me.PropertyGridEx1.ToolStrip.TabStop = True
        Me.PropertyGridEx1.ToolStrip.Text = "PropertyGridToolBar"
        Me.PropertyGridEx1.ToolStrip.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 461)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(216, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Button1.Location = New System.Drawing.Point(71, 433)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "&Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GraphSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(216, 483)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.PropertyGridEx1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "GraphSettings"
        Me.ShowIcon = False
        Me.Text = "Graph Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PropertyGridEx1 As PropertyGridEx.PropertyGridEx
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
