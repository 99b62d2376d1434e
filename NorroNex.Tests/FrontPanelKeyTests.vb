Imports System.IO
Imports System.Reflection
Imports NorroNex

Partial Public Class NorroNexTests

    ''' <summary>Opens the dialog on the stored paths, without its modal loop.</summary>
    Private Shared Function OpenDialog() As FPKConfiguratorWindow
        ' InitMainComponents fills the shared Main.tempFPK from fpkconfig.xml, and the dialog
        ' reads its paths from that array, so the window is needed only for this call and is
        ' disposed at once.
        Using frm As New Main
            frm.InitMainComponents()
        End Using
        Dim dialog As New FPKConfiguratorWindow
        ' Show rather than ShowDialog starts no modal loop, so the test keeps the thread and
        ' drives the controls itself; the caller disposes the dialog with its Using block.
        dialog.Show()
        Return dialog
    End Function

    ''' <summary>
    ''' Calls the protected OnXxx method of Control by reflection, which raises the matching event
    ''' as user input would; onEvent must name an instance method of Control taking one EventArgs,
    ''' or GetMethod returns Nothing and the Invoke call fails.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Control, ByVal onEvent As String)
        GetType(Control).GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub Dialog_ShowsTheStoredPaths_AndThePlaceholderForAnEmptyOne()
        ' The constructor stored {"", "up.exe", "WMPlayer", "main.exe", ...}: index 3 fills the
        ' main box, index 1 the up box, and the "" at index 0 shows as the placeholder in txtDown;
        ' WMPlayer at index 2 belongs to none of the three boxes.
        Using dialog As FPKConfiguratorWindow = OpenDialog()
            Assert.Equal("main.exe", dialog.txtMainMenu.Text)
            Assert.Equal("up.exe", dialog.txtUp.Text)
            Assert.Equal(Placeholder, dialog.txtDown.Text)
        End Using
    End Sub

    <Fact>
    Public Sub VolumeControl_DisablesAndRelabelsTheUpAndDownRows()
        ' The constructor set IsVolControl True; clearing it first makes the dialog open with the
        ' up and down rows enabled and labelled as buttons.
        IsVolControl = False
        Using dialog As FPKConfiguratorWindow = OpenDialog()
            Assert.True(dialog.txtUp.Enabled And dialog.cmdDown.Enabled)
            Assert.Equal("BUTTON A:", dialog.Label4.Text)
            dialog.chkVolumeControl.Checked = True
            Assert.False(dialog.txtUp.Enabled Or dialog.txtDown.Enabled Or dialog.cmdUp.Enabled Or dialog.Label6.Enabled)
            Assert.Equal("VOL Down:", dialog.Label6.Text)
            ' The dialog writes IsVolControl as the box is toggled, not on OK.
            Assert.True(IsVolControl)
            dialog.chkVolumeControl.Checked = False
            Assert.True(dialog.txtDown.Enabled And dialog.cmdUp.Enabled And dialog.Label4.Enabled)
            Assert.Equal("BUTTON B:", dialog.Label6.Text)
            Assert.False(IsVolControl)
        End Using
    End Sub

    <Fact>
    Public Sub HotKey_DisablesTheMainKeysRow()
        ' IsHotKey1 is True from the constructor, so the main row opens disabled; unchecking
        ' enables it and clears the flag at once.
        Using dialog As FPKConfiguratorWindow = OpenDialog()
            Assert.False(dialog.txtMainMenu.Enabled Or dialog.cmdMainMenu.Enabled)
            dialog.ckbMainMenu.Checked = False
            Assert.True(dialog.txtMainMenu.Enabled And dialog.cmdMainMenu.Enabled)
            Assert.False(IsHotKey1)
        End Using
    End Sub

    <Fact>
    Public Sub LoadDefaults_ResetsTheThreePaths()
        Using dialog As FPKConfiguratorWindow = OpenDialog()
            ' After the defaults, the main path is IExplore and the other two are empty, which the
            ' boxes show as the placeholder.
            dialog.ButtonLoadDefaults.PerformClick()
            Assert.Equal("IExplore", dialog.txtMainMenu.Text)
            Assert.Equal(Placeholder, dialog.txtUp.Text)
            Assert.Equal(Placeholder, dialog.txtDown.Text)
        End Using
    End Sub

    <Fact>
    Public Sub Hover_HighlightsTheRow_AndLeaveRestoresIt()
        Using dialog As FPKConfiguratorWindow = OpenDialog()
            ' Entering the up button highlights the up text box and its label; leaving restores
            ' AliceBlue, regular text and a white label.
            Raise(dialog.cmdUp, "OnMouseEnter")
            Assert.Equal(Drawing.Color.DodgerBlue, dialog.txtUp.BackColor)
            Assert.True(dialog.txtUp.Font.Bold)
            Assert.NotEqual(Drawing.Color.White, dialog.Label4.ForeColor)
            Raise(dialog.cmdUp, "OnMouseLeave")
            Assert.Equal(Drawing.Color.AliceBlue, dialog.txtUp.BackColor)
            Assert.False(dialog.txtUp.Font.Bold)
            Assert.Equal(Drawing.Color.White, dialog.Label4.ForeColor)
            Assert.NotNull(dialog.PictureBox1.Image)
        End Using
    End Sub

    ''' <summary>
    ''' Opens the dialog with the main window's button, as a user does, edits it and presses OK or Cancel.
    ''' </summary>
    Private Sub ConfigureKeys(ByVal pressOK As Boolean)
        ' The constructor deleted the registry key; this recreates it with its defaults, VC and HK
        ' both True, which Cancel_SavesNothing reads back unchanged.
        CreateorGetRegistryValues()
        Using frm As New Main
            frm.InitMainComponents()
            frm.Show()
            ' PerformClick runs ShowDialog, whose modal loop blocks; each tick runs inside that
            ' loop, finds the open dialog, edits it and presses a button, which ends ShowDialog so
            ' the call returns.
            RunWithTicks(AddressOf frm.cmdConfigureFPK.PerformClick,
                         Sub()
                             Dim dialog As FPKConfiguratorWindow = Application.OpenForms.OfType(Of FPKConfiguratorWindow).FirstOrDefault()
                             ' Until the dialog is open, the tick does nothing and the next one
                             ' tries again.
                             If dialog Is Nothing Then Return
                             ' Unchecking both sets IsVolControl and IsHotKey1 to False, which OK
                             ' then stores as VC and HK.
                             dialog.chkVolumeControl.Checked = False
                             dialog.ckbMainMenu.Checked = False
                             dialog.txtUp.Text = "new.exe"
                             If pressOK Then dialog.ButtonOK.PerformClick() Else dialog.ButtonCancel.PerformClick()
                         End Sub)
        End Using
    End Sub

    <Fact>
    Public Sub OK_SavesThePathsToFpkconfig_AndTheFlagsToTheRegistry()
        ConfigureKeys(True)
        Dim keys() As String = New FPKConfigurator.FPKConfigurator().GetKeys()
        ' The file holds nine entries and only the first four are compared; txtDown still shows
        ' the placeholder, which KeyPath turns back into "" at index 0.
        Assert.Equal(New String() {"", "new.exe", "WMPlayer", "main.exe"}, keys.Take(4).ToArray())
        Assert.Equal("False", Stored("VC"))
        Assert.Equal("False", Stored("HK"))
    End Sub

    <Fact>
    Public Sub Cancel_SavesNothing()
        ' Cancel skips SaveKeys and SaveRegistryValues, so the file keeps its bytes and VC stays
        ' True even though the shared flag was cleared.
        Dim before As Byte() = File.ReadAllBytes(configFile)
        ConfigureKeys(False)
        Assert.Equal(before, File.ReadAllBytes(configFile))
        Assert.Equal("True", Stored("VC"))
        Assert.Equal("up.exe", Main.tempFPK(1))
    End Sub
End Class
