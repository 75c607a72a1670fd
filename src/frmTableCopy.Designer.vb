<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTableCopy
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.gbSource = New System.Windows.Forms.GroupBox()
        Me.lblRowsSelected = New System.Windows.Forms.Label()
        Me.lblSourceTestResult = New System.Windows.Forms.Label()
        Me.txtSourcePW = New System.Windows.Forms.TextBox()
        Me.txtSourceUserID = New System.Windows.Forms.TextBox()
        Me.txtSourceDB = New System.Windows.Forms.TextBox()
        Me.txtSourceServer = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboSourceTable = New System.Windows.Forms.ComboBox()
        Me.btnGetData = New System.Windows.Forms.Button()
        Me.btnTestSourceConn = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gbDestination = New System.Windows.Forms.GroupBox()
        Me.btnInsertData = New System.Windows.Forms.Button()
        Me.lblDestinTestResult = New System.Windows.Forms.Label()
        Me.txtDestPW = New System.Windows.Forms.TextBox()
        Me.txtDestUserID = New System.Windows.Forms.TextBox()
        Me.txtDestDB = New System.Windows.Forms.TextBox()
        Me.txtDestServer = New System.Windows.Forms.TextBox()
        Me.btnTestDestConn = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblRowsAffected = New System.Windows.Forms.Label()
        Me.gbSource.SuspendLayout()
        Me.gbDestination.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(38, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Server Name"
        '
        'gbSource
        '
        Me.gbSource.Controls.Add(Me.lblRowsSelected)
        Me.gbSource.Controls.Add(Me.lblSourceTestResult)
        Me.gbSource.Controls.Add(Me.txtSourcePW)
        Me.gbSource.Controls.Add(Me.txtSourceUserID)
        Me.gbSource.Controls.Add(Me.txtSourceDB)
        Me.gbSource.Controls.Add(Me.txtSourceServer)
        Me.gbSource.Controls.Add(Me.Label5)
        Me.gbSource.Controls.Add(Me.cboSourceTable)
        Me.gbSource.Controls.Add(Me.btnGetData)
        Me.gbSource.Controls.Add(Me.btnTestSourceConn)
        Me.gbSource.Controls.Add(Me.Label4)
        Me.gbSource.Controls.Add(Me.Label3)
        Me.gbSource.Controls.Add(Me.Label2)
        Me.gbSource.Controls.Add(Me.Label1)
        Me.gbSource.Location = New System.Drawing.Point(12, 12)
        Me.gbSource.Name = "gbSource"
        Me.gbSource.Size = New System.Drawing.Size(495, 233)
        Me.gbSource.TabIndex = 1
        Me.gbSource.TabStop = False
        Me.gbSource.Text = "Source DB Data"
        '
        'lblRowsSelected
        '
        Me.lblRowsSelected.AutoSize = True
        Me.lblRowsSelected.Location = New System.Drawing.Point(335, 189)
        Me.lblRowsSelected.Name = "lblRowsSelected"
        Me.lblRowsSelected.Size = New System.Drawing.Size(109, 13)
        Me.lblRowsSelected.TabIndex = 13
        Me.lblRowsSelected.Tag = "Rows Selected {0}"
        Me.lblRowsSelected.Text = "Rows Selected <xxx>"
        '
        'lblSourceTestResult
        '
        Me.lblSourceTestResult.AutoSize = True
        Me.lblSourceTestResult.Location = New System.Drawing.Point(38, 151)
        Me.lblSourceTestResult.Name = "lblSourceTestResult"
        Me.lblSourceTestResult.Size = New System.Drawing.Size(73, 13)
        Me.lblSourceTestResult.TabIndex = 12
        Me.lblSourceTestResult.Text = "<Test Result>"
        '
        'txtSourcePW
        '
        Me.txtSourcePW.Location = New System.Drawing.Point(113, 99)
        Me.txtSourcePW.Name = "txtSourcePW"
        Me.txtSourcePW.Size = New System.Drawing.Size(295, 20)
        Me.txtSourcePW.TabIndex = 11
        Me.txtSourcePW.Text = "<password>"
        '
        'txtSourceUserID
        '
        Me.txtSourceUserID.Location = New System.Drawing.Point(113, 73)
        Me.txtSourceUserID.Name = "txtSourceUserID"
        Me.txtSourceUserID.Size = New System.Drawing.Size(295, 20)
        Me.txtSourceUserID.TabIndex = 10
        Me.txtSourceUserID.Text = "dbuser"
        '
        'txtSourceDB
        '
        Me.txtSourceDB.Location = New System.Drawing.Point(113, 48)
        Me.txtSourceDB.Name = "txtSourceDB"
        Me.txtSourceDB.Size = New System.Drawing.Size(295, 20)
        Me.txtSourceDB.TabIndex = 9
        Me.txtSourceDB.Text = "NORVOVIKArmory"
        '
        'txtSourceServer
        '
        Me.txtSourceServer.Location = New System.Drawing.Point(113, 23)
        Me.txtSourceServer.Name = "txtSourceServer"
        Me.txtSourceServer.Size = New System.Drawing.Size(295, 20)
        Me.txtSourceServer.TabIndex = 8
        Me.txtSourceServer.Text = "dbhost.example\INSTANCE1"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(191, 127)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Select Table To Copy"
        '
        'cboSourceTable
        '
        Me.cboSourceTable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSourceTable.Enabled = False
        Me.cboSourceTable.FormattingEnabled = True
        Me.cboSourceTable.Items.AddRange(New Object() {"Assets", "AssetTypes", "Employees", "Locations", "Users"})
        Me.cboSourceTable.Location = New System.Drawing.Point(153, 143)
        Me.cboSourceTable.Name = "cboSourceTable"
        Me.cboSourceTable.Size = New System.Drawing.Size(199, 21)
        Me.cboSourceTable.TabIndex = 6
        '
        'btnGetData
        '
        Me.btnGetData.Enabled = False
        Me.btnGetData.Location = New System.Drawing.Point(370, 141)
        Me.btnGetData.Name = "btnGetData"
        Me.btnGetData.Size = New System.Drawing.Size(105, 23)
        Me.btnGetData.TabIndex = 5
        Me.btnGetData.Text = "Get Data"
        Me.btnGetData.UseVisualStyleBackColor = True
        '
        'btnTestSourceConn
        '
        Me.btnTestSourceConn.Location = New System.Drawing.Point(26, 125)
        Me.btnTestSourceConn.Name = "btnTestSourceConn"
        Me.btnTestSourceConn.Size = New System.Drawing.Size(105, 23)
        Me.btnTestSourceConn.TabIndex = 4
        Me.btnTestSourceConn.Text = "Test Connection"
        Me.btnTestSourceConn.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(54, 103)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Password"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(64, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "User ID"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Database Name"
        '
        'gbDestination
        '
        Me.gbDestination.Controls.Add(Me.lblRowsAffected)
        Me.gbDestination.Controls.Add(Me.btnInsertData)
        Me.gbDestination.Controls.Add(Me.lblDestinTestResult)
        Me.gbDestination.Controls.Add(Me.txtDestPW)
        Me.gbDestination.Controls.Add(Me.txtDestUserID)
        Me.gbDestination.Controls.Add(Me.txtDestDB)
        Me.gbDestination.Controls.Add(Me.txtDestServer)
        Me.gbDestination.Controls.Add(Me.btnTestDestConn)
        Me.gbDestination.Controls.Add(Me.Label7)
        Me.gbDestination.Controls.Add(Me.Label8)
        Me.gbDestination.Controls.Add(Me.Label9)
        Me.gbDestination.Controls.Add(Me.Label10)
        Me.gbDestination.Location = New System.Drawing.Point(12, 264)
        Me.gbDestination.Name = "gbDestination"
        Me.gbDestination.Size = New System.Drawing.Size(495, 199)
        Me.gbDestination.TabIndex = 2
        Me.gbDestination.TabStop = False
        Me.gbDestination.Text = "Destination DB Data"
        '
        'btnInsertData
        '
        Me.btnInsertData.Enabled = False
        Me.btnInsertData.Location = New System.Drawing.Point(194, 140)
        Me.btnInsertData.Name = "btnInsertData"
        Me.btnInsertData.Size = New System.Drawing.Size(105, 23)
        Me.btnInsertData.TabIndex = 14
        Me.btnInsertData.Text = "Insert Data"
        Me.btnInsertData.UseVisualStyleBackColor = True
        '
        'lblDestinTestResult
        '
        Me.lblDestinTestResult.AutoSize = True
        Me.lblDestinTestResult.Location = New System.Drawing.Point(38, 166)
        Me.lblDestinTestResult.Name = "lblDestinTestResult"
        Me.lblDestinTestResult.Size = New System.Drawing.Size(73, 13)
        Me.lblDestinTestResult.TabIndex = 13
        Me.lblDestinTestResult.Text = "<Test Result>"
        '
        'txtDestPW
        '
        Me.txtDestPW.Location = New System.Drawing.Point(113, 99)
        Me.txtDestPW.Name = "txtDestPW"
        Me.txtDestPW.Size = New System.Drawing.Size(295, 20)
        Me.txtDestPW.TabIndex = 11
        Me.txtDestPW.Text = "<password>"
        '
        'txtDestUserID
        '
        Me.txtDestUserID.Location = New System.Drawing.Point(113, 73)
        Me.txtDestUserID.Name = "txtDestUserID"
        Me.txtDestUserID.Size = New System.Drawing.Size(295, 20)
        Me.txtDestUserID.TabIndex = 10
        Me.txtDestUserID.Text = "dbuser"
        '
        'txtDestDB
        '
        Me.txtDestDB.Location = New System.Drawing.Point(113, 48)
        Me.txtDestDB.Name = "txtDestDB"
        Me.txtDestDB.Size = New System.Drawing.Size(295, 20)
        Me.txtDestDB.TabIndex = 9
        Me.txtDestDB.Text = "NORVOVIKArmory"
        '
        'txtDestServer
        '
        Me.txtDestServer.Location = New System.Drawing.Point(113, 23)
        Me.txtDestServer.Name = "txtDestServer"
        Me.txtDestServer.Size = New System.Drawing.Size(295, 20)
        Me.txtDestServer.TabIndex = 8
        Me.txtDestServer.Text = "dbhost.example\SQLEXPRESS"
        '
        'btnTestDestConn
        '
        Me.btnTestDestConn.Location = New System.Drawing.Point(26, 140)
        Me.btnTestDestConn.Name = "btnTestDestConn"
        Me.btnTestDestConn.Size = New System.Drawing.Size(105, 23)
        Me.btnTestDestConn.TabIndex = 4
        Me.btnTestDestConn.Text = "Test Connection"
        Me.btnTestDestConn.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(54, 103)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Password"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(64, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(43, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "User ID"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(23, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(84, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Database Name"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(38, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Server Name"
        '
        'lblRowsAffected
        '
        Me.lblRowsAffected.AutoSize = True
        Me.lblRowsAffected.Location = New System.Drawing.Point(335, 145)
        Me.lblRowsAffected.Name = "lblRowsAffected"
        Me.lblRowsAffected.Size = New System.Drawing.Size(105, 13)
        Me.lblRowsAffected.TabIndex = 15
        Me.lblRowsAffected.Tag = "Rows Inserted {0}"
        Me.lblRowsAffected.Text = "Rows Inserted <xxx>"
        '
        'frmTableCopy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(523, 475)
        Me.Controls.Add(Me.gbDestination)
        Me.Controls.Add(Me.gbSource)
        Me.Name = "frmTableCopy"
        Me.Text = "Copy DB Tables"
        Me.gbSource.ResumeLayout(False)
        Me.gbSource.PerformLayout()
        Me.gbDestination.ResumeLayout(False)
        Me.gbDestination.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents gbSource As System.Windows.Forms.GroupBox
    Friend WithEvents txtSourcePW As System.Windows.Forms.TextBox
    Friend WithEvents txtSourceUserID As System.Windows.Forms.TextBox
    Friend WithEvents txtSourceDB As System.Windows.Forms.TextBox
    Friend WithEvents txtSourceServer As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboSourceTable As System.Windows.Forms.ComboBox
    Friend WithEvents btnGetData As System.Windows.Forms.Button
    Friend WithEvents btnTestSourceConn As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gbDestination As System.Windows.Forms.GroupBox
    Friend WithEvents txtDestPW As System.Windows.Forms.TextBox
    Friend WithEvents txtDestUserID As System.Windows.Forms.TextBox
    Friend WithEvents txtDestDB As System.Windows.Forms.TextBox
    Friend WithEvents txtDestServer As System.Windows.Forms.TextBox
    Friend WithEvents btnTestDestConn As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblSourceTestResult As System.Windows.Forms.Label
    Friend WithEvents lblDestinTestResult As System.Windows.Forms.Label
    Friend WithEvents btnInsertData As System.Windows.Forms.Button
    Friend WithEvents lblRowsSelected As System.Windows.Forms.Label
    Friend WithEvents lblRowsAffected As System.Windows.Forms.Label

End Class
