<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.ShowFileButton = New System.Windows.Forms.Button()
        Me.responseSizeLabel = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.passwordTextBox = New System.Windows.Forms.TextBox()
        Me.userNameTextBox = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TestServiceXmlButton = New System.Windows.Forms.Button()
        Me.TestServiceObjectButton = New System.Windows.Forms.Button()
        Me.TestHandlerButton = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GetFilingByIdHandlerButton = New System.Windows.Forms.Button()
        Me.GetFilingHandlerButton = New System.Windows.Forms.Button()
        Me.docReceiptLabel = New System.Windows.Forms.Label()
        Me.clientNumLabel = New System.Windows.Forms.Label()
        Me.seqNumberLabel = New System.Windows.Forms.Label()
        Me.docReceiptIDTextBox = New System.Windows.Forms.TextBox()
        Me.GetFilingByIdServiceButton = New System.Windows.Forms.Button()
        Me.packetNumLabel = New System.Windows.Forms.Label()
        Me.seqNumTextbox = New System.Windows.Forms.TextBox()
        Me.packetNumTextBox = New System.Windows.Forms.TextBox()
        Me.clientNumTextBox = New System.Windows.Forms.TextBox()
        Me.GetFilingXmlServiceButton = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ResponseXml = New System.Windows.Forms.TextBox()
        Me.ShowDurationCheckBox = New System.Windows.Forms.CheckBox()
        Me.TestServiceWithObject = New System.Windows.Forms.Button()
        Me.TestObjectGraphButton = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ShowFileButton
        '
        Me.ShowFileButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ShowFileButton.BackColor = System.Drawing.Color.Silver
        Me.ShowFileButton.Enabled = False
        Me.ShowFileButton.Location = New System.Drawing.Point(12, 535)
        Me.ShowFileButton.Name = "ShowFileButton"
        Me.ShowFileButton.Size = New System.Drawing.Size(84, 23)
        Me.ShowFileButton.TabIndex = 1
        Me.ShowFileButton.Text = "Show File"
        Me.ShowFileButton.UseVisualStyleBackColor = False
        '
        'responseSizeLabel
        '
        Me.responseSizeLabel.AutoSize = True
        Me.responseSizeLabel.Location = New System.Drawing.Point(684, 262)
        Me.responseSizeLabel.Name = "responseSizeLabel"
        Me.responseSizeLabel.Size = New System.Drawing.Size(0, 13)
        Me.responseSizeLabel.TabIndex = 3
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.BackColor = System.Drawing.Color.Silver
        Me.btnExit.Location = New System.Drawing.Point(458, 535)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(84, 23)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "E&xit"
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.passwordTextBox)
        Me.GroupBox1.Controls.Add(Me.userNameTextBox)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(247, 82)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Login Information (SOS Provided)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Password:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Username:"
        '
        'passwordTextBox
        '
        Me.passwordTextBox.Location = New System.Drawing.Point(81, 43)
        Me.passwordTextBox.Name = "passwordTextBox"
        Me.passwordTextBox.Size = New System.Drawing.Size(132, 20)
        Me.passwordTextBox.TabIndex = 3
        '
        'userNameTextBox
        '
        Me.userNameTextBox.Location = New System.Drawing.Point(81, 21)
        Me.userNameTextBox.Name = "userNameTextBox"
        Me.userNameTextBox.Size = New System.Drawing.Size(132, 20)
        Me.userNameTextBox.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TestServiceWithObject)
        Me.GroupBox2.Controls.Add(Me.ShowDurationCheckBox)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TestServiceXmlButton)
        Me.GroupBox2.Controls.Add(Me.TestServiceObjectButton)
        Me.GroupBox2.Controls.Add(Me.TestHandlerButton)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 104)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(247, 119)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Submit Filing"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(144, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "System will prompt for Xml file"
        '
        'TestServiceXmlButton
        '
        Me.TestServiceXmlButton.BackColor = System.Drawing.Color.Silver
        Me.TestServiceXmlButton.Location = New System.Drawing.Point(157, 19)
        Me.TestServiceXmlButton.Name = "TestServiceXmlButton"
        Me.TestServiceXmlButton.Size = New System.Drawing.Size(84, 23)
        Me.TestServiceXmlButton.TabIndex = 1
        Me.TestServiceXmlButton.Text = "Test (String)"
        Me.TestServiceXmlButton.UseVisualStyleBackColor = False
        '
        'TestServiceObjectButton
        '
        Me.TestServiceObjectButton.BackColor = System.Drawing.Color.Silver
        Me.TestServiceObjectButton.Location = New System.Drawing.Point(157, 48)
        Me.TestServiceObjectButton.Name = "TestServiceObjectButton"
        Me.TestServiceObjectButton.Size = New System.Drawing.Size(84, 23)
        Me.TestServiceObjectButton.TabIndex = 2
        Me.TestServiceObjectButton.Text = "Test (Object)"
        Me.TestServiceObjectButton.UseVisualStyleBackColor = False
        '
        'TestHandlerButton
        '
        Me.TestHandlerButton.BackColor = System.Drawing.Color.Silver
        Me.TestHandlerButton.Location = New System.Drawing.Point(157, 77)
        Me.TestHandlerButton.Name = "TestHandlerButton"
        Me.TestHandlerButton.Size = New System.Drawing.Size(84, 23)
        Me.TestHandlerButton.TabIndex = 3
        Me.TestHandlerButton.Text = "Test Handler"
        Me.TestHandlerButton.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GetFilingByIdHandlerButton)
        Me.GroupBox3.Controls.Add(Me.GetFilingHandlerButton)
        Me.GroupBox3.Controls.Add(Me.docReceiptLabel)
        Me.GroupBox3.Controls.Add(Me.clientNumLabel)
        Me.GroupBox3.Controls.Add(Me.seqNumberLabel)
        Me.GroupBox3.Controls.Add(Me.docReceiptIDTextBox)
        Me.GroupBox3.Controls.Add(Me.GetFilingByIdServiceButton)
        Me.GroupBox3.Controls.Add(Me.packetNumLabel)
        Me.GroupBox3.Controls.Add(Me.seqNumTextbox)
        Me.GroupBox3.Controls.Add(Me.packetNumTextBox)
        Me.GroupBox3.Controls.Add(Me.clientNumTextBox)
        Me.GroupBox3.Controls.Add(Me.GetFilingXmlServiceButton)
        Me.GroupBox3.Location = New System.Drawing.Point(265, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(274, 211)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Get Filing Xml"
        '
        'GetFilingByIdHandlerButton
        '
        Me.GetFilingByIdHandlerButton.BackColor = System.Drawing.Color.Silver
        Me.GetFilingByIdHandlerButton.Location = New System.Drawing.Point(6, 165)
        Me.GetFilingByIdHandlerButton.Name = "GetFilingByIdHandlerButton"
        Me.GetFilingByIdHandlerButton.Size = New System.Drawing.Size(119, 34)
        Me.GetFilingByIdHandlerButton.TabIndex = 10
        Me.GetFilingByIdHandlerButton.Text = "Get FilingXml Handler"
        Me.GetFilingByIdHandlerButton.UseVisualStyleBackColor = False
        '
        'GetFilingHandlerButton
        '
        Me.GetFilingHandlerButton.BackColor = System.Drawing.Color.Silver
        Me.GetFilingHandlerButton.Location = New System.Drawing.Point(6, 95)
        Me.GetFilingHandlerButton.Name = "GetFilingHandlerButton"
        Me.GetFilingHandlerButton.Size = New System.Drawing.Size(119, 34)
        Me.GetFilingHandlerButton.TabIndex = 6
        Me.GetFilingHandlerButton.Text = "Get FilingXml Handler"
        Me.GetFilingHandlerButton.UseVisualStyleBackColor = False
        '
        'docReceiptLabel
        '
        Me.docReceiptLabel.AutoSize = True
        Me.docReceiptLabel.Location = New System.Drawing.Point(19, 142)
        Me.docReceiptLabel.Name = "docReceiptLabel"
        Me.docReceiptLabel.Size = New System.Drawing.Size(84, 13)
        Me.docReceiptLabel.TabIndex = 8
        Me.docReceiptLabel.Text = "Doc Receipt ID:"
        '
        'clientNumLabel
        '
        Me.clientNumLabel.AutoSize = True
        Me.clientNumLabel.Location = New System.Drawing.Point(11, 28)
        Me.clientNumLabel.Name = "clientNumLabel"
        Me.clientNumLabel.Size = New System.Drawing.Size(104, 13)
        Me.clientNumLabel.TabIndex = 0
        Me.clientNumLabel.Text = "Client Account Num:"
        '
        'seqNumberLabel
        '
        Me.seqNumberLabel.AutoSize = True
        Me.seqNumberLabel.Location = New System.Drawing.Point(11, 69)
        Me.seqNumberLabel.Name = "seqNumberLabel"
        Me.seqNumberLabel.Size = New System.Drawing.Size(84, 13)
        Me.seqNumberLabel.TabIndex = 4
        Me.seqNumberLabel.Text = "Sequence Num:"
        '
        'docReceiptIDTextBox
        '
        Me.docReceiptIDTextBox.Location = New System.Drawing.Point(109, 139)
        Me.docReceiptIDTextBox.Name = "docReceiptIDTextBox"
        Me.docReceiptIDTextBox.Size = New System.Drawing.Size(149, 20)
        Me.docReceiptIDTextBox.TabIndex = 9
        '
        'GetFilingByIdServiceButton
        '
        Me.GetFilingByIdServiceButton.BackColor = System.Drawing.Color.Silver
        Me.GetFilingByIdServiceButton.Location = New System.Drawing.Point(131, 165)
        Me.GetFilingByIdServiceButton.Name = "GetFilingByIdServiceButton"
        Me.GetFilingByIdServiceButton.Size = New System.Drawing.Size(119, 34)
        Me.GetFilingByIdServiceButton.TabIndex = 11
        Me.GetFilingByIdServiceButton.Text = "Get FilingXmlById Service"
        Me.GetFilingByIdServiceButton.UseVisualStyleBackColor = False
        '
        'packetNumLabel
        '
        Me.packetNumLabel.AutoSize = True
        Me.packetNumLabel.Location = New System.Drawing.Point(11, 47)
        Me.packetNumLabel.Name = "packetNumLabel"
        Me.packetNumLabel.Size = New System.Drawing.Size(69, 13)
        Me.packetNumLabel.TabIndex = 2
        Me.packetNumLabel.Text = "Packet Num:"
        '
        'seqNumTextbox
        '
        Me.seqNumTextbox.Location = New System.Drawing.Point(118, 69)
        Me.seqNumTextbox.Name = "seqNumTextbox"
        Me.seqNumTextbox.Size = New System.Drawing.Size(140, 20)
        Me.seqNumTextbox.TabIndex = 5
        '
        'packetNumTextBox
        '
        Me.packetNumTextBox.Location = New System.Drawing.Point(118, 46)
        Me.packetNumTextBox.Name = "packetNumTextBox"
        Me.packetNumTextBox.Size = New System.Drawing.Size(140, 20)
        Me.packetNumTextBox.TabIndex = 3
        '
        'clientNumTextBox
        '
        Me.clientNumTextBox.Location = New System.Drawing.Point(118, 24)
        Me.clientNumTextBox.Name = "clientNumTextBox"
        Me.clientNumTextBox.Size = New System.Drawing.Size(140, 20)
        Me.clientNumTextBox.TabIndex = 1
        '
        'GetFilingXmlServiceButton
        '
        Me.GetFilingXmlServiceButton.BackColor = System.Drawing.Color.Silver
        Me.GetFilingXmlServiceButton.Location = New System.Drawing.Point(131, 95)
        Me.GetFilingXmlServiceButton.Name = "GetFilingXmlServiceButton"
        Me.GetFilingXmlServiceButton.Size = New System.Drawing.Size(119, 34)
        Me.GetFilingXmlServiceButton.TabIndex = 7
        Me.GetFilingXmlServiceButton.Text = "Get FilingXml Service"
        Me.GetFilingXmlServiceButton.UseVisualStyleBackColor = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.ResponseXml)
        Me.SplitContainer1.Panel2.Controls.Add(Me.btnExit)
        Me.SplitContainer1.Panel2.Controls.Add(Me.responseSizeLabel)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ShowFileButton)
        Me.SplitContainer1.Panel2.Controls.Add(Me.TestObjectGraphButton)
        Me.SplitContainer1.Size = New System.Drawing.Size(554, 801)
        Me.SplitContainer1.SplitterDistance = 227
        Me.SplitContainer1.TabIndex = 0
        Me.SplitContainer1.TabStop = False
        '
        'ResponseXml
        '
        Me.ResponseXml.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResponseXml.Font = New System.Drawing.Font("Consolas", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResponseXml.Location = New System.Drawing.Point(0, 3)
        Me.ResponseXml.Multiline = True
        Me.ResponseXml.Name = "ResponseXml"
        Me.ResponseXml.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.ResponseXml.Size = New System.Drawing.Size(551, 526)
        Me.ResponseXml.TabIndex = 0
        '
        'ShowDurationCheckBox
        '
        Me.ShowDurationCheckBox.AutoSize = True
        Me.ShowDurationCheckBox.Location = New System.Drawing.Point(9, 81)
        Me.ShowDurationCheckBox.Name = "ShowDurationCheckBox"
        Me.ShowDurationCheckBox.Size = New System.Drawing.Size(96, 17)
        Me.ShowDurationCheckBox.TabIndex = 4
        Me.ShowDurationCheckBox.Text = "Show Duration"
        Me.ShowDurationCheckBox.UseVisualStyleBackColor = True
        '
        'TestServiceWithObject
        '
        Me.TestServiceWithObject.BackColor = System.Drawing.Color.Silver
        Me.TestServiceWithObject.Location = New System.Drawing.Point(67, 48)
        Me.TestServiceWithObject.Name = "TestServiceWithObject"
        Me.TestServiceWithObject.Size = New System.Drawing.Size(84, 23)
        Me.TestServiceWithObject.TabIndex = 5
        Me.TestServiceWithObject.Text = "Test (Typed)"
        Me.TestServiceWithObject.UseVisualStyleBackColor = False
        '
        'TestObjectGraphButton
        '
        Me.TestObjectGraphButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TestObjectGraphButton.BackColor = System.Drawing.Color.Silver
        Me.TestObjectGraphButton.Location = New System.Drawing.Point(102, 535)
        Me.TestObjectGraphButton.Name = "TestObjectGraphButton"
        Me.TestObjectGraphButton.Size = New System.Drawing.Size(84, 23)
        Me.TestObjectGraphButton.TabIndex = 4
        Me.TestObjectGraphButton.Text = "Object Graph"
        Me.TestObjectGraphButton.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(554, 801)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "Form1"
        Me.Text = "SOS BulkFiling Service Tester"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ShowFileButton As System.Windows.Forms.Button
    Friend WithEvents responseSizeLabel As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents passwordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents userNameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TestServiceXmlButton As System.Windows.Forms.Button
    Friend WithEvents TestServiceObjectButton As System.Windows.Forms.Button
    Friend WithEvents TestHandlerButton As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GetFilingByIdHandlerButton As System.Windows.Forms.Button
    Friend WithEvents GetFilingHandlerButton As System.Windows.Forms.Button
    Friend WithEvents docReceiptLabel As System.Windows.Forms.Label
    Friend WithEvents clientNumLabel As System.Windows.Forms.Label
    Friend WithEvents seqNumberLabel As System.Windows.Forms.Label
    Friend WithEvents docReceiptIDTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GetFilingByIdServiceButton As System.Windows.Forms.Button
    Friend WithEvents packetNumLabel As System.Windows.Forms.Label
    Friend WithEvents seqNumTextbox As System.Windows.Forms.TextBox
    Friend WithEvents packetNumTextBox As System.Windows.Forms.TextBox
    Friend WithEvents clientNumTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GetFilingXmlServiceButton As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents ResponseXml As System.Windows.Forms.TextBox
    Friend WithEvents ShowDurationCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TestServiceWithObject As System.Windows.Forms.Button
    Friend WithEvents TestObjectGraphButton As System.Windows.Forms.Button

End Class
