<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.txtWxUrl = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdTestUrl = New System.Windows.Forms.Button()
        Me.cmdImport = New System.Windows.Forms.Button()
        Me.cmdExport = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.optOpenAsPDF = New System.Windows.Forms.RadioButton()
        Me.optUseWxViewer = New System.Windows.Forms.RadioButton()
        Me.optAutoLogin = New System.Windows.Forms.CheckBox()
        Me.optAllowSavingLogin = New System.Windows.Forms.CheckBox()
        Me.pnlAutoLogin = New System.Windows.Forms.Panel()
        Me.txtAutoLogin_Datasource = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtAutoLogin_Password = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtAutoLogin_Username = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.optDebugLogging = New System.Windows.Forms.CheckBox()
        Me.optEnableAuditing = New System.Windows.Forms.CheckBox()
        Me.txtInstallPath = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdLicensing = New System.Windows.Forms.Button()
        Me.optForceWindowsLogin = New System.Windows.Forms.CheckBox()
        Me.lblDatasource = New System.Windows.Forms.Label()
        Me.lblDatasourceHelp = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlAutoLogin.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(246, 222)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(177, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(82, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(93, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(78, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'txtWxUrl
        '
        Me.txtWxUrl.Location = New System.Drawing.Point(81, 12)
        Me.txtWxUrl.Name = "txtWxUrl"
        Me.txtWxUrl.Size = New System.Drawing.Size(276, 20)
        Me.txtWxUrl.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "AX Web Url:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label2.Location = New System.Drawing.Point(52, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(331, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "( Example: http://yourserver/appxtender/axservicesinterfaces.asmx )"
        '
        'cmdTestUrl
        '
        Me.cmdTestUrl.Location = New System.Drawing.Point(363, 10)
        Me.cmdTestUrl.Name = "cmdTestUrl"
        Me.cmdTestUrl.Size = New System.Drawing.Size(69, 23)
        Me.cmdTestUrl.TabIndex = 6
        Me.cmdTestUrl.Text = "Test"
        Me.cmdTestUrl.UseVisualStyleBackColor = True
        '
        'cmdImport
        '
        Me.cmdImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdImport.Location = New System.Drawing.Point(12, 196)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.Size = New System.Drawing.Size(97, 23)
        Me.cmdImport.TabIndex = 7
        Me.cmdImport.Text = "Import"
        Me.cmdImport.UseVisualStyleBackColor = True
        '
        'cmdExport
        '
        Me.cmdExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExport.Location = New System.Drawing.Point(12, 225)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(97, 23)
        Me.cmdExport.TabIndex = 8
        Me.cmdExport.Text = "Export"
        Me.cmdExport.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.optOpenAsPDF)
        Me.GroupBox1.Controls.Add(Me.optUseWxViewer)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(149, 83)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Display Mode"
        '
        'optOpenAsPDF
        '
        Me.optOpenAsPDF.AutoSize = True
        Me.optOpenAsPDF.Location = New System.Drawing.Point(18, 49)
        Me.optOpenAsPDF.Name = "optOpenAsPDF"
        Me.optOpenAsPDF.Size = New System.Drawing.Size(89, 17)
        Me.optOpenAsPDF.TabIndex = 1
        Me.optOpenAsPDF.Text = "Open as PDF"
        Me.optOpenAsPDF.UseVisualStyleBackColor = True
        '
        'optUseWxViewer
        '
        Me.optUseWxViewer.AutoSize = True
        Me.optUseWxViewer.Checked = True
        Me.optUseWxViewer.Location = New System.Drawing.Point(18, 23)
        Me.optUseWxViewer.Name = "optUseWxViewer"
        Me.optUseWxViewer.Size = New System.Drawing.Size(100, 17)
        Me.optUseWxViewer.TabIndex = 0
        Me.optUseWxViewer.TabStop = True
        Me.optUseWxViewer.Text = "Use WX Viewer"
        Me.optUseWxViewer.UseVisualStyleBackColor = True
        '
        'optAutoLogin
        '
        Me.optAutoLogin.AutoSize = True
        Me.optAutoLogin.Location = New System.Drawing.Point(175, 79)
        Me.optAutoLogin.Name = "optAutoLogin"
        Me.optAutoLogin.Size = New System.Drawing.Size(113, 17)
        Me.optAutoLogin.TabIndex = 10
        Me.optAutoLogin.Text = "Enable Auto Login"
        Me.optAutoLogin.UseVisualStyleBackColor = True
        '
        'optAllowSavingLogin
        '
        Me.optAllowSavingLogin.AutoSize = True
        Me.optAllowSavingLogin.Location = New System.Drawing.Point(174, 56)
        Me.optAllowSavingLogin.Name = "optAllowSavingLogin"
        Me.optAllowSavingLogin.Size = New System.Drawing.Size(133, 17)
        Me.optAllowSavingLogin.TabIndex = 11
        Me.optAllowSavingLogin.Text = "Allow saving password"
        Me.optAllowSavingLogin.UseVisualStyleBackColor = True
        '
        'pnlAutoLogin
        '
        Me.pnlAutoLogin.Controls.Add(Me.lblDatasourceHelp)
        Me.pnlAutoLogin.Controls.Add(Me.lblDatasource)
        Me.pnlAutoLogin.Controls.Add(Me.txtAutoLogin_Datasource)
        Me.pnlAutoLogin.Controls.Add(Me.Label3)
        Me.pnlAutoLogin.Controls.Add(Me.txtAutoLogin_Password)
        Me.pnlAutoLogin.Controls.Add(Me.Label4)
        Me.pnlAutoLogin.Controls.Add(Me.txtAutoLogin_Username)
        Me.pnlAutoLogin.Controls.Add(Me.Label5)
        Me.pnlAutoLogin.Enabled = False
        Me.pnlAutoLogin.Location = New System.Drawing.Point(175, 102)
        Me.pnlAutoLogin.Name = "pnlAutoLogin"
        Me.pnlAutoLogin.Size = New System.Drawing.Size(257, 94)
        Me.pnlAutoLogin.TabIndex = 12
        '
        'txtAutoLogin_Datasource
        '
        Me.txtAutoLogin_Datasource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtAutoLogin_Datasource.FormattingEnabled = True
        Me.txtAutoLogin_Datasource.Location = New System.Drawing.Point(89, 3)
        Me.txtAutoLogin_Datasource.Name = "txtAutoLogin_Datasource"
        Me.txtAutoLogin_Datasource.Size = New System.Drawing.Size(165, 21)
        Me.txtAutoLogin_Datasource.TabIndex = 12
        Me.txtAutoLogin_Datasource.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 6)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Datasource:"
        '
        'txtAutoLogin_Password
        '
        Me.txtAutoLogin_Password.Location = New System.Drawing.Point(89, 69)
        Me.txtAutoLogin_Password.Name = "txtAutoLogin_Password"
        Me.txtAutoLogin_Password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtAutoLogin_Password.Size = New System.Drawing.Size(145, 20)
        Me.txtAutoLogin_Password.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Password:"
        '
        'txtAutoLogin_Username
        '
        Me.txtAutoLogin_Username.Location = New System.Drawing.Point(89, 43)
        Me.txtAutoLogin_Username.Name = "txtAutoLogin_Username"
        Me.txtAutoLogin_Username.Size = New System.Drawing.Size(145, 20)
        Me.txtAutoLogin_Username.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(7, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "User Name:"
        '
        'optDebugLogging
        '
        Me.optDebugLogging.AutoSize = True
        Me.optDebugLogging.Location = New System.Drawing.Point(12, 145)
        Me.optDebugLogging.Name = "optDebugLogging"
        Me.optDebugLogging.Size = New System.Drawing.Size(142, 17)
        Me.optDebugLogging.TabIndex = 13
        Me.optDebugLogging.Text = "Enable Verbose Logging"
        Me.optDebugLogging.UseVisualStyleBackColor = True
        '
        'optEnableAuditing
        '
        Me.optEnableAuditing.AutoSize = True
        Me.optEnableAuditing.Location = New System.Drawing.Point(12, 167)
        Me.optEnableAuditing.Name = "optEnableAuditing"
        Me.optEnableAuditing.Size = New System.Drawing.Size(100, 17)
        Me.optEnableAuditing.TabIndex = 14
        Me.optEnableAuditing.Text = "Enable Auditing"
        Me.optEnableAuditing.UseVisualStyleBackColor = True
        '
        'txtInstallPath
        '
        Me.txtInstallPath.Location = New System.Drawing.Point(73, 256)
        Me.txtInstallPath.Name = "txtInstallPath"
        Me.txtInstallPath.ReadOnly = True
        Me.txtInstallPath.Size = New System.Drawing.Size(356, 20)
        Me.txtInstallPath.TabIndex = 16
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(2, 259)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 15
        Me.Label6.Text = "Installed To:"
        '
        'cmdLicensing
        '
        Me.cmdLicensing.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdLicensing.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdLicensing.Location = New System.Drawing.Point(115, 225)
        Me.cmdLicensing.Name = "cmdLicensing"
        Me.cmdLicensing.Size = New System.Drawing.Size(105, 23)
        Me.cmdLicensing.TabIndex = 17
        Me.cmdLicensing.Text = "Licensing"
        Me.cmdLicensing.UseVisualStyleBackColor = True
        '
        'optForceWindowsLogin
        '
        Me.optForceWindowsLogin.AutoSize = True
        Me.optForceWindowsLogin.Location = New System.Drawing.Point(174, 202)
        Me.optForceWindowsLogin.Name = "optForceWindowsLogin"
        Me.optForceWindowsLogin.Size = New System.Drawing.Size(129, 17)
        Me.optForceWindowsLogin.TabIndex = 18
        Me.optForceWindowsLogin.Text = "Force Windows Login"
        Me.optForceWindowsLogin.UseVisualStyleBackColor = True
        '
        'lblDatasource
        '
        Me.lblDatasource.AutoSize = True
        Me.lblDatasource.Location = New System.Drawing.Point(95, 7)
        Me.lblDatasource.Name = "lblDatasource"
        Me.lblDatasource.Size = New System.Drawing.Size(99, 13)
        Me.lblDatasource.TabIndex = 13
        Me.lblDatasource.Text = "Default Datasource"
        '
        'lblDatasourceHelp
        '
        Me.lblDatasourceHelp.AutoSize = True
        Me.lblDatasourceHelp.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblDatasourceHelp.Location = New System.Drawing.Point(55, 25)
        Me.lblDatasourceHelp.Name = "lblDatasourceHelp"
        Me.lblDatasourceHelp.Size = New System.Drawing.Size(179, 13)
        Me.lblDatasourceHelp.TabIndex = 19
        Me.lblDatasourceHelp.Text = "( Click [Test] to change datasource )"
        '
        'frmOptions
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(435, 279)
        Me.Controls.Add(Me.optForceWindowsLogin)
        Me.Controls.Add(Me.cmdLicensing)
        Me.Controls.Add(Me.txtInstallPath)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.optEnableAuditing)
        Me.Controls.Add(Me.optDebugLogging)
        Me.Controls.Add(Me.pnlAutoLogin)
        Me.Controls.Add(Me.optAllowSavingLogin)
        Me.Controls.Add(Me.optAutoLogin)
        Me.Controls.Add(Me.txtWxUrl)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdExport)
        Me.Controls.Add(Me.cmdImport)
        Me.Controls.Add(Me.cmdTestUrl)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configure Settings"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlAutoLogin.ResumeLayout(False)
        Me.pnlAutoLogin.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents txtWxUrl As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdTestUrl As System.Windows.Forms.Button
    Friend WithEvents cmdImport As System.Windows.Forms.Button
    Friend WithEvents cmdExport As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents optOpenAsPDF As System.Windows.Forms.RadioButton
    Friend WithEvents optUseWxViewer As System.Windows.Forms.RadioButton
    Friend WithEvents optAutoLogin As System.Windows.Forms.CheckBox
    Friend WithEvents optAllowSavingLogin As System.Windows.Forms.CheckBox
    Friend WithEvents pnlAutoLogin As System.Windows.Forms.Panel
    Friend WithEvents txtAutoLogin_Datasource As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtAutoLogin_Password As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtAutoLogin_Username As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents optDebugLogging As System.Windows.Forms.CheckBox
    Friend WithEvents optEnableAuditing As System.Windows.Forms.CheckBox
    Friend WithEvents txtInstallPath As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdLicensing As System.Windows.Forms.Button
    Friend WithEvents optForceWindowsLogin As System.Windows.Forms.CheckBox
    Friend WithEvents lblDatasource As System.Windows.Forms.Label
    Friend WithEvents lblDatasourceHelp As System.Windows.Forms.Label

End Class
