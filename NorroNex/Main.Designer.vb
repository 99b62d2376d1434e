Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Main
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Friend WithEvents rdbStartMin As System.Windows.Forms.RadioButton
    Friend WithEvents rdbStartNormal As System.Windows.Forms.RadioButton
    Friend WithEvents cmdConfigureFPK As System.Windows.Forms.Button
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.rdbStartMin = New System.Windows.Forms.RadioButton
        Me.rdbStartNormal = New System.Windows.Forms.RadioButton
        Me.cmdConfigureFPK = New System.Windows.Forms.Button
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.SuspendLayout()
        '
        'rdbStartMin
        '
        Me.rdbStartMin.AutoSize = True
        Me.rdbStartMin.Location = New System.Drawing.Point(20, 20)
        Me.rdbStartMin.Name = "rdbStartMin"
        Me.rdbStartMin.Size = New System.Drawing.Size(120, 17)
        Me.rdbStartMin.TabIndex = 0
        Me.rdbStartMin.Text = "Start minimized"
        '
        'rdbStartNormal
        '
        Me.rdbStartNormal.AutoSize = True
        Me.rdbStartNormal.Location = New System.Drawing.Point(20, 45)
        Me.rdbStartNormal.Name = "rdbStartNormal"
        Me.rdbStartNormal.Size = New System.Drawing.Size(120, 17)
        Me.rdbStartNormal.TabIndex = 1
        Me.rdbStartNormal.Text = "Start normal"
        '
        'cmdConfigureFPK
        '
        Me.cmdConfigureFPK.Location = New System.Drawing.Point(20, 80)
        Me.cmdConfigureFPK.Name = "cmdConfigureFPK"
        Me.cmdConfigureFPK.Size = New System.Drawing.Size(220, 28)
        Me.cmdConfigureFPK.TabIndex = 2
        Me.cmdConfigureFPK.Text = "Configure Front Panel Keys..."
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Text = "NorroNex"
        '
        'Main
        '
        Me.ClientSize = New System.Drawing.Size(260, 125)
        Me.Controls.Add(Me.cmdConfigureFPK)
        Me.Controls.Add(Me.rdbStartNormal)
        Me.Controls.Add(Me.rdbStartMin)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "NorroNex"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
