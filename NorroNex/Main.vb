Option Strict Off
Option Explicit On

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The key paths, indexed as the keys enum. Shared, so that FPKConfiguratorWindow reads the
    ''' paths of the window that main() runs.
    ''' </summary>
    Friend Shared tempFPK() As String
    Private fpkConfig As FPKConfigurator.FPKConfigurator

    ''' <summary>
    ''' Sets the window up beyond its designer part: loads the key paths and shows the tray icon,
    ''' the only way back to a window that main() starts hidden.
    ''' </summary>
    Friend Sub InitMainComponents()
        fpkConfig = New FPKConfigurator.FPKConfigurator
        tempFPK = fpkConfig.GetKeys()
        NotifyIcon1.Icon = Me.Icon
        NotifyIcon1.Visible = True
    End Sub

    Private Sub rdbStart_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles rdbStartMin.CheckedChanged, rdbStartNormal.CheckedChanged
        ' A pick changes both buttons; the one now checked stores the choice.
        If eventSender.Checked = True Then
            startMin = rdbStartMin.Checked
            SaveRegistryValues()
        End If
    End Sub

    Private Sub NotifyIcon1_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles NotifyIcon1.DoubleClick
        Me.Show()
        Me.Activate()
    End Sub

    Private Sub Main_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The tray icon leaves with the window; left to its finalizer, it fails at exit under Mono.
        NotifyIcon1.Visible = False
        ' Application.Run() without a form, the minimized start, does not end when a window closes.
        Application.Exit()
    End Sub

    Private Sub cmdConfigureFPK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdConfigureFPK.Click
        Dim fpkWindow As New FPKConfiguratorWindow
        If fpkWindow.ShowDialog(Me) = DialogResult.OK Then
            tempFPK(FPKConfiguratorWindow.keys.Main) = KeyPath(fpkWindow.txtMainMenu)
            tempFPK(FPKConfiguratorWindow.keys.VolUP) = KeyPath(fpkWindow.txtUp)
            tempFPK(FPKConfiguratorWindow.keys.VolDown) = KeyPath(fpkWindow.txtDown)
            fpkConfig.SaveKeys(tempFPK)
            ' The dialog sets IsVolControl and IsHotKey1 as they are toggled.
            SaveRegistryValues()
        End If
        fpkWindow.Dispose()
    End Sub

    ''' <summary>
    ''' The dialog's placeholder goes back as "", how FPKConfigurator stores a key that opens this program.
    ''' </summary>
    Private Function KeyPath(ByVal box As TextBox) As String
        If box.Text = "[Opens this Program by default]" Then
            Return ""
        End If
        Return box.Text
    End Function
End Class
