' A settings form for choosing which program each of three keys launches: the main menu key and
' two buttons that can act as volume keys. On load it reads the saved paths from Main.tempFPK by
' position, using the keys enum, and shows a placeholder for empty entries. It also copies the
' IsVolControl and IsHotKey1 flags into the two checkboxes. The picker buttons put the chosen file
' path into the matching text box, and each checkbox handler writes its flag back right away and
' enables or disables that row. Mouse enter and leave events on each row's label, text box and
' button all go to one highlight pair per row, which also swaps the preview image.
Option Strict Off
Option Explicit On

Partial Public Class FPKConfiguratorWindow
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Focus is put on Cancel before the boxes are filled, so no path box has focus when the form
    ''' first appears.
    ''' </summary>
    Private Sub FPKConfiguratorWindow_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ButtonCancel.Select()
        ' All three picker buttons share OpenFileDialog1, so this starting folder applies to each
        ' of them.
        OpenFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
        Call FillTextBoxes()
    End Sub

    ''' <summary>
    ''' Paths are written into the boxes before the checkboxes are set, so the enable and disable
    ''' logic below acts on boxes that already hold text.
    ''' </summary>
    Private Sub FillTextBoxes()
        'Fill in textboxes with paths for each of the variables in the array concerning the FPK (auto-load)
        txtMainMenu.Text = Main.tempFPK(keys.Main)
        txtUp.Text = Main.tempFPK(keys.VolUP)
        txtDown.Text = Main.tempFPK(keys.VolDown)
       
        ' An empty saved entry is shown as placeholder text rather than left blank. Any code that
        ' later reads these boxes gets that literal text, not an empty string.
        If txtMainMenu.Text = "" Then
            txtMainMenu.Text = "[Opens this Program by default]"
        End If
        
        If txtUp.Text = "" Then
            txtUp.Text = "[Opens this Program by default]"
        End If
        
        If txtDown.Text = "" Then
            txtDown.Text = "[Opens this Program by default]"
        End If

        ' Setting Checked raises the CheckedChanged handlers only when the value differs from the
        ' form's current state. When they run, they write the same flag back and toggle the row
        ' controls. For ckbMainMenu this handler is the only place the main menu box and button
        ' get disabled, because this method never touches them.
        chkVolumeControl.Checked = IsVolControl
		ckbMainMenu.Checked = IsHotKey1

        ' This branch mirrors chkVolumeControl_CheckedChanged but leaves Label4 and Label6
        ' enabled. The labels therefore look different at load than after the box is ticked by
        ' hand.
        If IsVolControl = True Then
            cmdUp.Enabled = False
            cmdDown.Enabled = False
            txtUp.Enabled = False
            txtDown.Enabled = False

            Label4.Text = "VOL  Up :"
            Label6.Text = "VOL Down:"
        Else
            cmdUp.Enabled = True
            cmdDown.Enabled = True
            txtUp.Enabled = True
            txtDown.Enabled = True

            Label4.Text = "BUTTON A:"
            Label6.Text = "BUTTON B:"
        End If
    End Sub

    'Buttons make it so that when an application is selected from the file picker, the Textboxes display that path
    Private Sub cmdMainMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMainMenu.Click
        ' If the dialog is cancelled, the box keeps its previous text, which may be the
        ' placeholder.
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtMainMenu.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub cmdUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUp.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtUp.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub cmdDown_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDown.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            txtDown.Text = OpenFileDialog1.FileName
        End If
    End Sub
    
    ''' <summary>
    ''' Only the three boxes are reset. The volume and hotkey checkboxes, and the flags they set,
    ''' keep their current values.
    ''' </summary>
    Private Sub ButtonLoadDefaults_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonLoadDefaults.Click
        'Manually loads defaults
        txtMainMenu.Text = "IExplore"
        txtUp.Text = "[Opens this Program by default]"
        txtDown.Text = "[Opens this Program by default]"
    End Sub

    ' These procedures change colors depending on which path/button is being hovered over by the user
    Private Sub GroupMainMenu_MouseEnter()
        ' Each Enter routine has a matching Leave routine that sets every property changed here
        ' back to fixed values. A colour or font change here must be matched there, or the row
        ' stays partly highlighted.
        Label1.ForeColor = System.Drawing.Color.FromArgb(92, 255, 255)
        txtMainMenu.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMainMenu.BackColor = System.Drawing.Color.DodgerBlue
        txtMainMenu.ForeColor = System.Drawing.Color.FromArgb(255, 255, 192)
        cmdMainMenu.BackColor = System.Drawing.Color.DodgerBlue
        cmdMainMenu.ForeColor = System.Drawing.Color.FromArgb(244, 244, 244)
        ' Each row shows its own preview image (fpk11, fpk0, fpk21). Every Leave routine restores
        ' the same ftp_option image.
        PictureBox1.Image = My.Resources.FPKImages.fpk11
    End Sub

    ''' <summary>
    ''' Restores the resting look of the main menu row: white label, regular font, AliceBlue box and
    ''' the default preview.
    ''' </summary>
    Private Sub GroupMainMenu_MouseLeave()
        Label1.ForeColor = System.Drawing.Color.White
        txtMainMenu.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtMainMenu.BackColor = System.Drawing.Color.AliceBlue
        txtMainMenu.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        cmdMainMenu.BackColor = System.Drawing.Color.FromArgb(204, 212, 229)
        cmdMainMenu.ForeColor = System.Drawing.Color.Navy
        PictureBox1.Image = My.Resources.FPKImages.ftp_option
    End Sub


    ''' <summary>
    ''' Highlights the Button A / VOL Up row. It still runs while that row is disabled in volume
    ''' mode, because the labels and disabled controls keep these handlers.
    ''' </summary>
    Private Sub GroupUp_MouseEnter()
        Label4.ForeColor = System.Drawing.Color.FromArgb(92, 255, 255)
        txtUp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtUp.BackColor = System.Drawing.Color.DodgerBlue
        txtUp.ForeColor = System.Drawing.Color.FromArgb(255, 255, 192)
        cmdUp.BackColor = System.Drawing.Color.DodgerBlue
        cmdUp.ForeColor = System.Drawing.Color.FromArgb(244, 244, 244)
        PictureBox1.Image = My.Resources.FPKImages.fpk0
    End Sub

    Private Sub GroupUp_MouseLeave()
        Label4.ForeColor = System.Drawing.Color.White
        txtUp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtUp.BackColor = System.Drawing.Color.AliceBlue
        txtUp.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)
        cmdUp.BackColor = System.Drawing.Color.FromArgb(204, 212, 229)
        cmdUp.ForeColor = System.Drawing.Color.Navy
        PictureBox1.Image = My.Resources.FPKImages.ftp_option
    End Sub


    ''' <summary>
    ''' Highlights the Button B / VOL Down row, with the same colours as the other rows but its own
    ''' preview image.
    ''' </summary>
    Private Sub GroupDown_MouseEnter()
        Label6.ForeColor = System.Drawing.Color.FromArgb(92, 255, 255)
        txtDown.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDown.BackColor = System.Drawing.Color.DodgerBlue
        txtDown.ForeColor = System.Drawing.Color.FromArgb(255, 255, 192)
        cmdDown.BackColor = System.Drawing.Color.DodgerBlue
        cmdDown.ForeColor = System.Drawing.Color.FromArgb(244, 244, 244)
        PictureBox1.Image = My.Resources.FPKImages.fpk21
    End Sub

    Private Sub GroupDown_MouseLeave()
        Label6.ForeColor = System.Drawing.Color.White
        txtDown.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtDown.BackColor = System.Drawing.Color.AliceBlue
        txtDown.ForeColor = System.Drawing.Color.FromArgb(0, 0, 192)

        cmdDown.BackColor = System.Drawing.Color.FromArgb(204, 212, 229)
        cmdDown.ForeColor = System.Drawing.Color.Navy
        PictureBox1.Image = My.Resources.FPKImages.ftp_option
    End Sub

    ''' <summary>
    ''' The label, text box and button of a row all call the same pair. The row looks highlighted
    ''' while the pointer is over any one of them, and moving between them runs Leave and Enter in
    ''' turn.
    ''' </summary>
    Private Sub txtMainMenu_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMainMenu.MouseEnter
        GroupMainMenu_MouseEnter()
    End Sub

    Private Sub txtMainMenu_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMainMenu.MouseLeave
        GroupMainMenu_MouseLeave()
    End Sub
    Private Sub cmdMainMenu_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMainMenu.MouseEnter
        GroupMainMenu_MouseEnter()
    End Sub

    Private Sub cmdMainMenu_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMainMenu.MouseLeave
        GroupMainMenu_MouseLeave()
    End Sub


    Private Sub txtUp_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUp.MouseEnter
        GroupUp_MouseEnter()
    End Sub

    Private Sub txtUp_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtUp.MouseLeave
        GroupUp_MouseLeave()
    End Sub
    Private Sub cmdUp_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUp.MouseEnter
        GroupUp_MouseEnter()
    End Sub

    Private Sub cmdUp_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUp.MouseLeave
        GroupUp_MouseLeave()
    End Sub

    Private Sub txtDown_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDown.MouseEnter
        GroupDown_MouseEnter()
    End Sub
    Private Sub txtDown_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtDown.MouseLeave
        GroupDown_MouseLeave()
    End Sub
    Private Sub cmdDown_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDown.MouseEnter
        GroupDown_MouseEnter()
    End Sub
    Private Sub cmdDown_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDown.MouseLeave
        GroupDown_MouseLeave()
    End Sub

    ''' <summary>
    ''' The labels are wired to the same routines, so pointing at the caption highlights the whole
    ''' row.
    ''' </summary>
    Private Sub Label1_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1.MouseEnter
        GroupMainMenu_MouseEnter()
    End Sub
    Private Sub Label1_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label1.MouseLeave
        GroupMainMenu_MouseLeave()
    End Sub
    Private Sub Label4_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label4.MouseEnter
        GroupUp_MouseEnter()
    End Sub
    Private Sub Label4_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label4.MouseLeave
        GroupUp_MouseLeave()
    End Sub
    Private Sub Label6_MouseEnter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label6.MouseEnter
        GroupDown_MouseEnter()
    End Sub
    Private Sub Label6_MouseLeave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Label6.MouseLeave
        GroupDown_MouseLeave()
    End Sub

    ''' <summary>
    ''' The flag is written as soon as the box changes, not when the form closes. In volume mode the
    ''' two rows are relabelled and fully disabled, including their labels.
    ''' </summary>
    Private Sub chkVolumeControl_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkVolumeControl.CheckedChanged
        IsVolControl = chkVolumeControl.Checked
        If chkVolumeControl.Checked = True Then
            cmdUp.Enabled = False
            cmdDown.Enabled = False
            txtUp.Enabled = False
            txtDown.Enabled = False
            Label4.Text = "VOL  Up :"
            Label6.Text = "VOL Down:"
            Label4.Enabled = False
            Label6.Enabled = False

        Else
            cmdUp.Enabled = True
            cmdDown.Enabled = True
            txtUp.Enabled = True
            txtDown.Enabled = True
            Label4.Text = "BUTTON A:"
            Label6.Text = "BUTTON B:"
            Label4.Enabled = True
            Label6.Enabled = True
        End If
    End Sub

    Private Sub ButtonCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ButtonCancel.Click

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)

    End Sub

    Private Sub Panel1_Paint(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Checking this disables only the main menu path box and its picker button. Label1 stays
    ''' enabled and still triggers the row highlight.
    ''' </summary>
    Private Sub ckbMainMenu_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ckbMainMenu.CheckedChanged
        If ckbMainMenu.Checked = True Then
            IsHotKey1 = True
            txtMainMenu.Enabled = False
            cmdMainMenu.Enabled = False
        Else
            IsHotKey1 = False
            txtMainMenu.Enabled = True
            cmdMainMenu.Enabled = True
        End If
	End Sub

    ''' <summary>
    ''' These values are indexes into Main.tempFPK.
    ''' </summary>
    Friend Enum keys As Integer
        ''' <summary>
        ''' These numbers are fixed positions in Main.tempFPK, so renumbering them changes which
        ''' entry each box reads. Only Main, VolUP and VolDown are read in this form.
        ''' </summary>
        VolDown = 0
        VolUP = 1
        Phone = 2
        Main = 3
        Power = 4
        Info = 5
        TV = 6
        ChDown = 7
        ChUp = 8
    End Enum
End Class
