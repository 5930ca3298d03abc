<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XCD_Client_Form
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
        Me.txtFFN = New System.Windows.Forms.TextBox
        Me.btnSelectCARFile = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtCollectionXCDVersion = New System.Windows.Forms.TextBox
        Me.txtCollectionVersion = New System.Windows.Forms.TextBox
        Me.txtCollectionItemCount = New System.Windows.Forms.TextBox
        Me.txtCollectionTitle = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.picCarImage = New System.Windows.Forms.PictureBox
        Me.txtTagValue = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboTagName = New System.Windows.Forms.ComboBox
        Me.btnGetValue = New System.Windows.Forms.Button
        Me.btnShowPicture = New System.Windows.Forms.Button
        Me.txtPictureTitle = New System.Windows.Forms.TextBox
        Me.btnGetPictureTitle = New System.Windows.Forms.Button
        Me.nudItem = New System.Windows.Forms.NumericUpDown
        Me.Label5 = New System.Windows.Forms.Label
        Me.lnkSite = New System.Windows.Forms.LinkLabel
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.picCarImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtFFN
        '
        Me.txtFFN.Location = New System.Drawing.Point(12, 13)
        Me.txtFFN.Name = "txtFFN"
        Me.txtFFN.ReadOnly = True
        Me.txtFFN.Size = New System.Drawing.Size(307, 20)
        Me.txtFFN.TabIndex = 0
        '
        'btnSelectCARFile
        '
        Me.btnSelectCARFile.Location = New System.Drawing.Point(338, 11)
        Me.btnSelectCARFile.Name = "btnSelectCARFile"
        Me.btnSelectCARFile.Size = New System.Drawing.Size(96, 23)
        Me.btnSelectCARFile.TabIndex = 1
        Me.btnSelectCARFile.Text = "Select CAR File"
        Me.btnSelectCARFile.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtCollectionXCDVersion)
        Me.GroupBox1.Controls.Add(Me.txtCollectionVersion)
        Me.GroupBox1.Controls.Add(Me.txtCollectionItemCount)
        Me.GroupBox1.Controls.Add(Me.txtCollectionTitle)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(13, 40)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(422, 128)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Collection"
        '
        'txtCollectionXCDVersion
        '
        Me.txtCollectionXCDVersion.Location = New System.Drawing.Point(203, 98)
        Me.txtCollectionXCDVersion.Name = "txtCollectionXCDVersion"
        Me.txtCollectionXCDVersion.ReadOnly = True
        Me.txtCollectionXCDVersion.Size = New System.Drawing.Size(209, 20)
        Me.txtCollectionXCDVersion.TabIndex = 7
        '
        'txtCollectionVersion
        '
        Me.txtCollectionVersion.Location = New System.Drawing.Point(203, 71)
        Me.txtCollectionVersion.Name = "txtCollectionVersion"
        Me.txtCollectionVersion.ReadOnly = True
        Me.txtCollectionVersion.Size = New System.Drawing.Size(209, 20)
        Me.txtCollectionVersion.TabIndex = 6
        '
        'txtCollectionItemCount
        '
        Me.txtCollectionItemCount.Location = New System.Drawing.Point(203, 44)
        Me.txtCollectionItemCount.Name = "txtCollectionItemCount"
        Me.txtCollectionItemCount.ReadOnly = True
        Me.txtCollectionItemCount.Size = New System.Drawing.Size(209, 20)
        Me.txtCollectionItemCount.TabIndex = 5
        '
        'txtCollectionTitle
        '
        Me.txtCollectionTitle.Location = New System.Drawing.Point(203, 17)
        Me.txtCollectionTitle.Name = "txtCollectionTitle"
        Me.txtCollectionTitle.ReadOnly = True
        Me.txtCollectionTitle.Size = New System.Drawing.Size(209, 20)
        Me.txtCollectionTitle.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(73, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "XCD version:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(73, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Collection version:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(73, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Images Count:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(73, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Title:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.picCarImage)
        Me.GroupBox2.Controls.Add(Me.txtTagValue)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.cboTagName)
        Me.GroupBox2.Controls.Add(Me.btnGetValue)
        Me.GroupBox2.Controls.Add(Me.btnShowPicture)
        Me.GroupBox2.Controls.Add(Me.txtPictureTitle)
        Me.GroupBox2.Controls.Add(Me.btnGetPictureTitle)
        Me.GroupBox2.Controls.Add(Me.nudItem)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 175)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(422, 228)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Car"
        '
        'picCarImage
        '
        Me.picCarImage.BackColor = System.Drawing.SystemColors.Control
        Me.picCarImage.Location = New System.Drawing.Point(222, 57)
        Me.picCarImage.Name = "picCarImage"
        Me.picCarImage.Size = New System.Drawing.Size(190, 122)
        Me.picCarImage.TabIndex = 9
        Me.picCarImage.TabStop = False
        '
        'txtTagValue
        '
        Me.txtTagValue.Location = New System.Drawing.Point(263, 196)
        Me.txtTagValue.Name = "txtTagValue"
        Me.txtTagValue.ReadOnly = True
        Me.txtTagValue.Size = New System.Drawing.Size(149, 20)
        Me.txtTagValue.TabIndex = 8
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(197, 199)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Tag value:"
        '
        'cboTagName
        '
        Me.cboTagName.FormattingEnabled = True
        Me.cboTagName.Location = New System.Drawing.Point(97, 195)
        Me.cboTagName.Name = "cboTagName"
        Me.cboTagName.Size = New System.Drawing.Size(91, 21)
        Me.cboTagName.TabIndex = 6
        '
        'btnGetValue
        '
        Me.btnGetValue.Location = New System.Drawing.Point(10, 193)
        Me.btnGetValue.Name = "btnGetValue"
        Me.btnGetValue.Size = New System.Drawing.Size(75, 23)
        Me.btnGetValue.TabIndex = 5
        Me.btnGetValue.Text = "Get Value"
        Me.btnGetValue.UseVisualStyleBackColor = True
        '
        'btnShowPicture
        '
        Me.btnShowPicture.Location = New System.Drawing.Point(66, 106)
        Me.btnShowPicture.Name = "btnShowPicture"
        Me.btnShowPicture.Size = New System.Drawing.Size(91, 23)
        Me.btnShowPicture.TabIndex = 4
        Me.btnShowPicture.Text = "Show Picture"
        Me.btnShowPicture.UseVisualStyleBackColor = True
        '
        'txtPictureTitle
        '
        Me.txtPictureTitle.Location = New System.Drawing.Point(222, 22)
        Me.txtPictureTitle.Name = "txtPictureTitle"
        Me.txtPictureTitle.ReadOnly = True
        Me.txtPictureTitle.Size = New System.Drawing.Size(190, 20)
        Me.txtPictureTitle.TabIndex = 3
        '
        'btnGetPictureTitle
        '
        Me.btnGetPictureTitle.Location = New System.Drawing.Point(109, 20)
        Me.btnGetPictureTitle.Name = "btnGetPictureTitle"
        Me.btnGetPictureTitle.Size = New System.Drawing.Size(99, 23)
        Me.btnGetPictureTitle.TabIndex = 2
        Me.btnGetPictureTitle.Text = "Get Picture Title"
        Me.btnGetPictureTitle.UseVisualStyleBackColor = True
        '
        'nudItem
        '
        Me.nudItem.Location = New System.Drawing.Point(56, 21)
        Me.nudItem.Name = "nudItem"
        Me.nudItem.Size = New System.Drawing.Size(40, 20)
        Me.nudItem.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Item #:"
        '
        'lnkSite
        '
        Me.lnkSite.AutoSize = True
        Me.lnkSite.Location = New System.Drawing.Point(342, 417)
        Me.lnkSite.Name = "lnkSite"
        Me.lnkSite.Size = New System.Drawing.Size(86, 13)
        Me.lnkSite.TabIndex = 4
        Me.lnkSite.TabStop = True
        Me.lnkSite.Text = "More CAR files..."
        '
        'XCD_Client_Form
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(447, 444)
        Me.Controls.Add(Me.lnkSite)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnSelectCARFile)
        Me.Controls.Add(Me.txtFFN)
        Me.Name = "XCD_Client_Form"
        Me.Text = "XCD_Client_VB"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.picCarImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtFFN As System.Windows.Forms.TextBox
    Friend WithEvents btnSelectCARFile As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCollectionXCDVersion As System.Windows.Forms.TextBox
    Friend WithEvents txtCollectionVersion As System.Windows.Forms.TextBox
    Friend WithEvents txtCollectionItemCount As System.Windows.Forms.TextBox
    Friend WithEvents txtCollectionTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPictureTitle As System.Windows.Forms.TextBox
    Friend WithEvents btnGetPictureTitle As System.Windows.Forms.Button
    Friend WithEvents nudItem As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtTagValue As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboTagName As System.Windows.Forms.ComboBox
    Friend WithEvents btnGetValue As System.Windows.Forms.Button
    Friend WithEvents btnShowPicture As System.Windows.Forms.Button
    Friend WithEvents picCarImage As System.Windows.Forms.PictureBox
    Friend WithEvents lnkSite As System.Windows.Forms.LinkLabel

End Class
