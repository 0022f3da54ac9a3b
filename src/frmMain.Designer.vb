Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents txtInput As System.Windows.Forms.TextBox
    Friend WithEvents btnUpdate As System.Windows.Forms.Button
    Friend WithEvents btnSeeFile As System.Windows.Forms.Button
    Friend WithEvents btnDim As System.Windows.Forms.Button
    Friend WithEvents btnHide As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtOutput As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnUnDim As System.Windows.Forms.Button
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents btnHideFile As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.txtInput = New System.Windows.Forms.TextBox()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.btnSeeFile = New System.Windows.Forms.Button()
        Me.btnDim = New System.Windows.Forms.Button()
        Me.btnHide = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.txtOutput = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnUnDim = New System.Windows.Forms.Button()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.btnHideFile = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'txtInput
        '
        Me.txtInput.AutoSize = False
        Me.txtInput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInput.Location = New System.Drawing.Point(0, 0)
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(128, 16)
        Me.txtInput.TabIndex = 0
        Me.txtInput.Text = "Word to be added"
        '
        'btnUpdate
        '
        Me.btnUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdate.BackgroundImage = CType(resources.GetObject("btnUpdate.BackgroundImage"), System.Drawing.Image)
        Me.btnUpdate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUpdate.Location = New System.Drawing.Point(128, 0)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(16, 16)
        Me.btnUpdate.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.btnUpdate, "Add word and description")
        '
        'btnSeeFile
        '
        Me.btnSeeFile.BackColor = System.Drawing.SystemColors.Control
        Me.btnSeeFile.BackgroundImage = CType(resources.GetObject("btnSeeFile.BackgroundImage"), System.Drawing.Image)
        Me.btnSeeFile.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSeeFile.Location = New System.Drawing.Point(144, 0)
        Me.btnSeeFile.Name = "btnSeeFile"
        Me.btnSeeFile.Size = New System.Drawing.Size(16, 16)
        Me.btnSeeFile.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.btnSeeFile, "Show dictionary")
        '
        'btnDim
        '
        Me.btnDim.BackColor = System.Drawing.SystemColors.Control
        Me.btnDim.BackgroundImage = CType(resources.GetObject("btnDim.BackgroundImage"), System.Drawing.Image)
        Me.btnDim.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDim.Location = New System.Drawing.Point(160, 0)
        Me.btnDim.Name = "btnDim"
        Me.btnDim.Size = New System.Drawing.Size(16, 16)
        Me.btnDim.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.btnDim, "See through window")
        '
        'btnHide
        '
        Me.btnHide.BackColor = System.Drawing.SystemColors.Control
        Me.btnHide.BackgroundImage = CType(resources.GetObject("btnHide.BackgroundImage"), System.Drawing.Image)
        Me.btnHide.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnHide.Location = New System.Drawing.Point(176, 0)
        Me.btnHide.Name = "btnHide"
        Me.btnHide.Size = New System.Drawing.Size(16, 16)
        Me.btnHide.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.btnHide, "Minimize")
        '
        'btnExit
        '
        Me.btnExit.BackColor = System.Drawing.SystemColors.Control
        Me.btnExit.BackgroundImage = CType(resources.GetObject("btnExit.BackgroundImage"), System.Drawing.Image)
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnExit.Location = New System.Drawing.Point(192, 0)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(16, 16)
        Me.btnExit.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.btnExit, "Close")
        '
        'txtDescription
        '
        Me.txtDescription.AutoSize = False
        Me.txtDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDescription.Location = New System.Drawing.Point(0, 16)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(208, 16)
        Me.txtDescription.TabIndex = 1
        Me.txtDescription.Text = "Description of word to be added"
        '
        'txtOutput
        '
        Me.txtOutput.AcceptsReturn = True
        Me.txtOutput.AcceptsTab = True
        Me.txtOutput.AutoSize = False
        Me.txtOutput.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOutput.Location = New System.Drawing.Point(0, 40)
        Me.txtOutput.Multiline = True
        Me.txtOutput.Name = "txtOutput"
        Me.txtOutput.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOutput.Size = New System.Drawing.Size(208, 248)
        Me.txtOutput.TabIndex = 7
        Me.txtOutput.Text = ""
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(0, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 8)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Label1"
        '
        'btnUnDim
        '
        Me.btnUnDim.BackColor = System.Drawing.SystemColors.Control
        Me.btnUnDim.BackgroundImage = CType(resources.GetObject("btnUnDim.BackgroundImage"), System.Drawing.Image)
        Me.btnUnDim.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUnDim.Location = New System.Drawing.Point(160, 0)
        Me.btnUnDim.Name = "btnUnDim"
        Me.btnUnDim.Size = New System.Drawing.Size(16, 16)
        Me.btnUnDim.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.btnUnDim, "Full window")
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "SD"
        Me.NotifyIcon1.Visible = True
        '
        'btnHideFile
        '
        Me.btnHideFile.BackColor = System.Drawing.SystemColors.Control
        Me.btnHideFile.BackgroundImage = CType(resources.GetObject("btnHideFile.BackgroundImage"), System.Drawing.Image)
        Me.btnHideFile.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnHideFile.Location = New System.Drawing.Point(144, 0)
        Me.btnHideFile.Name = "btnHideFile"
        Me.btnHideFile.Size = New System.Drawing.Size(16, 16)
        Me.btnHideFile.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.btnHideFile, "Hide dictionary")
        '
        'frmMain
        '
        Me.AcceptButton = Me.btnUpdate
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(208, 288)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtOutput)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnHide)
        Me.Controls.Add(Me.btnDim)
        Me.Controls.Add(Me.btnSeeFile)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.txtInput)
        Me.Controls.Add(Me.btnUnDim)
        Me.Controls.Add(Me.btnHideFile)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMain"
        Me.ShowInTaskbar = False
        Me.Text = "Add to Lordara Dictionary"
        Me.TransparencyKey = System.Drawing.Color.Gainsboro
        Me.ResumeLayout(False)

    End Sub

End Class
