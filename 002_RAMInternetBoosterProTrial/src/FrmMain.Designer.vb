<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMain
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ImgFileIcons = New System.Windows.Forms.ImageList(Me.components)
        Me.TmrProcess = New System.Windows.Forms.Timer(Me.components)
        Me.LstBoxProcess = New Telerik.WinControls.UI.RadListBox()
        Me.lblProcessesCount = New System.Windows.Forms.Label()
        Me.ChkNotResponding = New System.Windows.Forms.CheckBox()
        Me.BtnBoost = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ImgFileIcons
        '
        Me.ImgFileIcons.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImgFileIcons.ImageSize = New System.Drawing.Size(16, 16)
        '
        'TmrProcess
        '
        Me.TmrProcess.Interval = 3000
        '
        'LstBoxProcess
        '
        Me.LstBoxProcess.ImageList = Me.ImgFileIcons
        Me.LstBoxProcess.Location = New System.Drawing.Point(12, 41)
        Me.LstBoxProcess.Name = "LstBoxProcess"
        Me.LstBoxProcess.Size = New System.Drawing.Size(460, 408)
        Me.LstBoxProcess.TabIndex = 2
        '
        'lblProcessesCount
        '
        Me.lblProcessesCount.Location = New System.Drawing.Point(12, 457)
        Me.lblProcessesCount.Name = "lblProcessesCount"
        Me.lblProcessesCount.Size = New System.Drawing.Size(200, 20)
        Me.lblProcessesCount.TabIndex = 3
        Me.lblProcessesCount.Text = "Processes: 0"
        '
        'ChkNotResponding
        '
        Me.ChkNotResponding.Location = New System.Drawing.Point(12, 12)
        Me.ChkNotResponding.Name = "ChkNotResponding"
        Me.ChkNotResponding.Size = New System.Drawing.Size(260, 23)
        Me.ChkNotResponding.TabIndex = 0
        Me.ChkNotResponding.Text = "Show only processes not responding"
        '
        'BtnBoost
        '
        Me.BtnBoost.Location = New System.Drawing.Point(372, 10)
        Me.BtnBoost.Name = "BtnBoost"
        Me.BtnBoost.Size = New System.Drawing.Size(100, 25)
        Me.BtnBoost.TabIndex = 1
        Me.BtnBoost.Text = "Boost"
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(484, 486)
        Me.Controls.Add(Me.ChkNotResponding)
        Me.Controls.Add(Me.BtnBoost)
        Me.Controls.Add(Me.LstBoxProcess)
        Me.Controls.Add(Me.lblProcessesCount)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "RAM / Internet Booster Pro Trial"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ImgFileIcons As System.Windows.Forms.ImageList
    Friend WithEvents TmrProcess As System.Windows.Forms.Timer
    Friend WithEvents LstBoxProcess As Telerik.WinControls.UI.RadListBox
    Friend WithEvents lblProcessesCount As System.Windows.Forms.Label
    Friend WithEvents ChkNotResponding As System.Windows.Forms.CheckBox
    Friend WithEvents BtnBoost As System.Windows.Forms.Button
End Class
