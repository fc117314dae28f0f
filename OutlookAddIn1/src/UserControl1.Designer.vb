<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl1
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.tbLogin = New System.Windows.Forms.ToolStripButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtApp = New System.Windows.Forms.ComboBox
        Me.pnlFullText = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtFullText = New System.Windows.Forms.TextBox
        Me.cmdDoSearch = New System.Windows.Forms.Button
        Me.pnlCriteria = New System.Windows.Forms.TableLayoutPanel
        Me.lvResults = New System.Windows.Forms.ListView
        Me.ToolStrip1.SuspendLayout()
        Me.pnlFullText.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbLogin})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(300, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'tbLogin
        '
        Me.tbLogin.Image = Global.OutlookAddIn1.My.Resources.Resources.key_go
        Me.tbLogin.Name = "tbLogin"
        Me.tbLogin.Size = New System.Drawing.Size(72, 22)
        Me.tbLogin.Text = "Log in/out"
        Me.tbLogin.ToolTipText = "Login to or logout of AppXtender"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Application:"
        '
        'txtApp
        '
        Me.txtApp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtApp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtApp.Enabled = False
        Me.txtApp.FormattingEnabled = True
        Me.txtApp.Location = New System.Drawing.Point(71, 30)
        Me.txtApp.Name = "txtApp"
        Me.txtApp.Size = New System.Drawing.Size(226, 21)
        Me.txtApp.TabIndex = 2
        '
        'pnlFullText
        '
        Me.pnlFullText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFullText.Controls.Add(Me.Label2)
        Me.pnlFullText.Controls.Add(Me.txtFullText)
        Me.pnlFullText.Enabled = False
        Me.pnlFullText.Location = New System.Drawing.Point(0, 55)
        Me.pnlFullText.Name = "pnlFullText"
        Me.pnlFullText.Size = New System.Drawing.Size(300, 27)
        Me.pnlFullText.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Full text:"
        '
        'txtFullText
        '
        Me.txtFullText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFullText.Location = New System.Drawing.Point(71, 3)
        Me.txtFullText.Name = "txtFullText"
        Me.txtFullText.Size = New System.Drawing.Size(226, 20)
        Me.txtFullText.TabIndex = 1
        '
        'cmdDoSearch
        '
        Me.cmdDoSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDoSearch.Enabled = False
        Me.cmdDoSearch.Location = New System.Drawing.Point(222, 184)
        Me.cmdDoSearch.Name = "cmdDoSearch"
        Me.cmdDoSearch.Size = New System.Drawing.Size(75, 23)
        Me.cmdDoSearch.TabIndex = 4
        Me.cmdDoSearch.Text = "Search"
        Me.cmdDoSearch.UseVisualStyleBackColor = True
        '
        'pnlCriteria
        '
        Me.pnlCriteria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCriteria.AutoScroll = True
        Me.pnlCriteria.ColumnCount = 3
        Me.pnlCriteria.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 80.0!))
        Me.pnlCriteria.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.pnlCriteria.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 34.0!))
        Me.pnlCriteria.Location = New System.Drawing.Point(0, 84)
        Me.pnlCriteria.Name = "pnlCriteria"
        Me.pnlCriteria.Size = New System.Drawing.Size(300, 96)
        Me.pnlCriteria.TabIndex = 5
        '
        'lvResults
        '
        Me.lvResults.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvResults.FullRowSelect = True
        Me.lvResults.HideSelection = False
        Me.lvResults.Location = New System.Drawing.Point(3, 213)
        Me.lvResults.MultiSelect = False
        Me.lvResults.Name = "lvResults"
        Me.lvResults.Size = New System.Drawing.Size(294, 84)
        Me.lvResults.TabIndex = 6
        Me.lvResults.UseCompatibleStateImageBehavior = False
        Me.lvResults.View = System.Windows.Forms.View.Details
        '
        'UserControl1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lvResults)
        Me.Controls.Add(Me.pnlCriteria)
        Me.Controls.Add(Me.cmdDoSearch)
        Me.Controls.Add(Me.pnlFullText)
        Me.Controls.Add(Me.txtApp)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "UserControl1"
        Me.Size = New System.Drawing.Size(300, 300)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pnlFullText.ResumeLayout(False)
        Me.pnlFullText.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tbLogin As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtApp As System.Windows.Forms.ComboBox
    Friend WithEvents pnlFullText As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtFullText As System.Windows.Forms.TextBox
    Friend WithEvents cmdDoSearch As System.Windows.Forms.Button
    Friend WithEvents pnlCriteria As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lvResults As System.Windows.Forms.ListView

End Class
