<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditUser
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditUser))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkSigAccredited = New System.Windows.Forms.CheckBox()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPhoneNumber = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtExtension = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboUserLevel = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkSignatory = New System.Windows.Forms.CheckBox()
        Me.btnCreateEdit = New System.Windows.Forms.Button()
        Me.ProCalDataSet1 = New ProCal_User_Editor.ProCalDataSet()
        Me.UserDBTableAdapter1 = New ProCal_User_Editor.ProCalDataSetTableAdapters.UserDBTableAdapter()
        Me.chkUserActive = New System.Windows.Forms.CheckBox()
        Me.Reset_PhraseBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Reset_PhraseTableAdapter = New ProCal_User_Editor.ProCalDataSetTableAdapters.Reset_PhraseTableAdapter()
        Me.TableAdapterManager = New ProCal_User_Editor.ProCalDataSetTableAdapters.TableAdapterManager()
        Me.txt_SigName = New System.Windows.Forms.TextBox()
        Me.lbl_Sig = New System.Windows.Forms.Label()
        CType(Me.ProCalDataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Reset_PhraseBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Title"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(12, 27)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(121, 25)
        Me.txtTitle.TabIndex = 1
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(12, 78)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(121, 25)
        Me.txtFirstName.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "First Name"
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(139, 78)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(121, 25)
        Me.txtLastName.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(136, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Last Name"
        '
        'chkSigAccredited
        '
        Me.chkSigAccredited.AutoSize = True
        Me.chkSigAccredited.Location = New System.Drawing.Point(17, 419)
        Me.chkSigAccredited.Name = "chkSigAccredited"
        Me.chkSigAccredited.Size = New System.Drawing.Size(148, 21)
        Me.chkSigAccredited.TabIndex = 10
        Me.chkSigAccredited.Text = "Accredited Signatory"
        Me.chkSigAccredited.UseVisualStyleBackColor = True
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(12, 132)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(245, 25)
        Me.txtUserName.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 17)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "User Name"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(12, 184)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(245, 25)
        Me.txtEmail.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 164)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 17)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Email"
        '
        'txtPhoneNumber
        '
        Me.txtPhoneNumber.Location = New System.Drawing.Point(12, 238)
        Me.txtPhoneNumber.Name = "txtPhoneNumber"
        Me.txtPhoneNumber.Size = New System.Drawing.Size(245, 25)
        Me.txtPhoneNumber.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 218)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 17)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Phone Number"
        '
        'txtExtension
        '
        Me.txtExtension.Location = New System.Drawing.Point(12, 292)
        Me.txtExtension.Name = "txtExtension"
        Me.txtExtension.Size = New System.Drawing.Size(245, 25)
        Me.txtExtension.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 272)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 17)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "Extension"
        '
        'cboUserLevel
        '
        Me.cboUserLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUserLevel.FormattingEnabled = True
        Me.cboUserLevel.Location = New System.Drawing.Point(12, 344)
        Me.cboUserLevel.Name = "cboUserLevel"
        Me.cboUserLevel.Size = New System.Drawing.Size(244, 25)
        Me.cboUserLevel.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 324)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(68, 17)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "User Level"
        '
        'chkSignatory
        '
        Me.chkSignatory.AutoSize = True
        Me.chkSignatory.Location = New System.Drawing.Point(17, 392)
        Me.chkSignatory.Name = "chkSignatory"
        Me.chkSignatory.Size = New System.Drawing.Size(142, 21)
        Me.chkSignatory.TabIndex = 9
        Me.chkSignatory.Text = "Traceable Signatory"
        Me.chkSignatory.UseVisualStyleBackColor = True
        '
        'btnCreateEdit
        '
        Me.btnCreateEdit.Location = New System.Drawing.Point(9, 540)
        Me.btnCreateEdit.Name = "btnCreateEdit"
        Me.btnCreateEdit.Size = New System.Drawing.Size(247, 45)
        Me.btnCreateEdit.TabIndex = 12
        Me.btnCreateEdit.Text = "Create User"
        Me.btnCreateEdit.UseVisualStyleBackColor = True
        '
        'ProCalDataSet1
        '
        Me.ProCalDataSet1.DataSetName = "ProCalDataSet"
        Me.ProCalDataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'UserDBTableAdapter1
        '
        Me.UserDBTableAdapter1.ClearBeforeFill = True
        '
        'chkUserActive
        '
        Me.chkUserActive.AutoSize = True
        Me.chkUserActive.Checked = True
        Me.chkUserActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUserActive.Location = New System.Drawing.Point(12, 513)
        Me.chkUserActive.Name = "chkUserActive"
        Me.chkUserActive.Size = New System.Drawing.Size(92, 21)
        Me.chkUserActive.TabIndex = 11
        Me.chkUserActive.Text = "Active User"
        Me.chkUserActive.UseVisualStyleBackColor = True
        '
        'Reset_PhraseBindingSource
        '
        Me.Reset_PhraseBindingSource.DataSource = Me.ProCalDataSet1
        Me.Reset_PhraseBindingSource.Position = 0
        '
        'Reset_PhraseTableAdapter
        '
        Me.Reset_PhraseTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.Logins_HistoryTableAdapter = Nothing
        Me.TableAdapterManager.Reset_PhraseTableAdapter = Me.Reset_PhraseTableAdapter
        Me.TableAdapterManager.UpdateOrder = ProCal_User_Editor.ProCalDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.UserDBTableAdapter = Nothing
        '
        'txt_SigName
        '
        Me.txt_SigName.Enabled = False
        Me.txt_SigName.Location = New System.Drawing.Point(12, 472)
        Me.txt_SigName.MaxLength = 20
        Me.txt_SigName.Name = "txt_SigName"
        Me.txt_SigName.Size = New System.Drawing.Size(245, 25)
        Me.txt_SigName.TabIndex = 18
        '
        'lbl_Sig
        '
        Me.lbl_Sig.AutoSize = True
        Me.lbl_Sig.Enabled = False
        Me.lbl_Sig.Location = New System.Drawing.Point(9, 452)
        Me.lbl_Sig.Name = "lbl_Sig"
        Me.lbl_Sig.Size = New System.Drawing.Size(223, 17)
        Me.lbl_Sig.TabIndex = 19
        Me.lbl_Sig.Text = "Signatory Name (Max 20 Characters)"
        '
        'EditUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(278, 597)
        Me.Controls.Add(Me.txt_SigName)
        Me.Controls.Add(Me.lbl_Sig)
        Me.Controls.Add(Me.chkUserActive)
        Me.Controls.Add(Me.btnCreateEdit)
        Me.Controls.Add(Me.chkSigAccredited)
        Me.Controls.Add(Me.chkSignatory)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cboUserLevel)
        Me.Controls.Add(Me.txtExtension)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtPhoneNumber)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtEmail)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtLastName)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtFirstName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "EditUser"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Edit User"
        CType(Me.ProCalDataSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Reset_PhraseBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtTitle As TextBox
    Friend WithEvents txtFirstName As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtLastName As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents chkSigAccredited As CheckBox
    Friend WithEvents txtUserName As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtEmail As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtPhoneNumber As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtExtension As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents cboUserLevel As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents chkSignatory As CheckBox
    Friend WithEvents btnCreateEdit As Button
    Friend WithEvents ProCalDataSet1 As ProCalDataSet
    Friend WithEvents UserDBTableAdapter1 As ProCalDataSetTableAdapters.UserDBTableAdapter
    Friend WithEvents chkUserActive As CheckBox
    Friend WithEvents Reset_PhraseBindingSource As BindingSource
    Friend WithEvents Reset_PhraseTableAdapter As ProCalDataSetTableAdapters.Reset_PhraseTableAdapter
    Friend WithEvents TableAdapterManager As ProCalDataSetTableAdapters.TableAdapterManager
    Friend WithEvents txt_SigName As TextBox
    Friend WithEvents lbl_Sig As Label
End Class
