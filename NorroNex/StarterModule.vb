' Startup for a tray-style settings program: it refuses to run a second copy, loads per-user
' settings from the registry into the module-level fields below, then builds the main form and
' starts the Windows Forms message loop. The fields are shared program-wide.
' CreateorGetRegistryValues must run before the form is built so the form sees loaded values, and
' SaveRegistryValues writes the fields back, expecting the key that startup created to still
' exist.
Option Explicit On 
Option Strict Off

Imports Microsoft.Win32
Imports Microsoft.VisualBasic

Module StarterModule
    Friend regKeyECP As String = "Software\\Jalmerio\\NorroNex"
    ''' <summary>
    ''' Each initial value here is the default written to the registry when a setting has no stored
    ''' value yet.
    ''' </summary>
    Friend autoStart As Boolean = True
    Friend startMin As Boolean = False
    Friend backlightTimer As Integer = 5
    Friend backlightAutoOn As Boolean = False
    Friend autoOpenSkype As Boolean = True
    Friend autoCloseSkype As Boolean = False
    Friend muteSpeaker As Boolean = True
    Friend mutePhone As Boolean = True
    Friend muteBuzzer As Boolean = False
    Friend IsVolControl As Boolean = True
    Friend IsHotKey1 As Boolean = True

    Sub main()
        Try
            ' A duplicate launch just returns, so no settings are read and no window opens.
            If PrevInstance() = True Then
                Exit Sub
            End If
            CreateorGetRegistryValues()
            Dim mainfrm As New Main
            ' The form's components are initialised before the radio buttons are set below.
            mainfrm.InitMainComponents()
            If startMin = True Then
                mainfrm.rdbStartMin.Checked = True
                mainfrm.rdbStartNormal.Checked = False
                ' Run with no form starts the message loop without showing mainfrm, so the program
                ' keeps running windowless until Application.Exit or ExitThread is called.
                System.Windows.Forms.Application.Run()
            ElseIf startMin = False Then
                mainfrm.rdbStartMin.Checked = False
                mainfrm.rdbStartNormal.Checked = True
                System.Windows.Forms.Application.Run(mainfrm)
            End If
        Catch ex As Exception
            ' Any startup failure, such as a registry access error, ends up here and main returns,
            ' ending the program.
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' For each setting, a missing value is written from the field's current default and a present
    ''' value is read into the field. Keys from older runs that lack a value are filled in the same
    ''' way.
    ''' </summary>
    Friend Sub CreateorGetRegistryValues()
        Dim regKeyC As RegistryKey
        regKeyC = Registry.CurrentUser.OpenSubKey(regKeyECP, True)
        If regKeyC Is Nothing Then
            'create key
            regKeyC = Registry.CurrentUser.CreateSubKey(regKeyECP)
            'add values
            regKeyC.SetValue("ExecutablePath", System.Windows.Forms.Application.ExecutablePath)
            ' Boolean is not a native registry type, so SetValue stores its text, e.g. "True", and
            ' with Option Strict Off the later reads convert that text back to Boolean.
            regKeyC.SetValue("AS", autoStart)
            regKeyC.SetValue("ASO", startMin)
            regKeyC.SetValue("BKL", backlightTimer)
            regKeyC.SetValue("BKLA", backlightAutoOn)
            regKeyC.SetValue("AOS", autoOpenSkype)
            regKeyC.SetValue("ACS", autoCloseSkype)
            regKeyC.SetValue("MSPK", muteSpeaker)
            regKeyC.SetValue("MPHN", mutePhone)
            regKeyC.SetValue("MBZ", muteBuzzer)
            regKeyC.SetValue("VC", IsVolControl)
            regKeyC.SetValue("HK", IsHotKey1)

        End If
        'read values
        If regKeyC.GetValue("ExecutablePath") Is Nothing Then
            regKeyC.SetValue("ExecutablePath", System.Windows.Forms.Application.ExecutablePath)
        End If
        If regKeyC.GetValue("AS") Is Nothing Then
            regKeyC.SetValue("AS", autoStart)
        Else
            autoStart = regKeyC.GetValue("AS")
        End If
        If regKeyC.GetValue("ASO") Is Nothing Then
            regKeyC.SetValue("ASO", startMin)
        Else
            startMin = regKeyC.GetValue("ASO")
        End If
        If regKeyC.GetValue("BKL") Is Nothing Then
            regKeyC.SetValue("BKL", backlightTimer)
        Else
            ' An Integer is stored as a DWORD and read back directly.
            backlightTimer = regKeyC.GetValue("BKL", backlightTimer)
        End If
        If regKeyC.GetValue("BKLA") Is Nothing Then
            regKeyC.SetValue("BKLA", backlightAutoOn)
        Else
            backlightAutoOn = regKeyC.GetValue("BKLA")
        End If
        If regKeyC.GetValue("AOS") Is Nothing Then
            regKeyC.SetValue("AOS", autoOpenSkype)
        Else
            autoOpenSkype = regKeyC.GetValue("AOS")
        End If
        If regKeyC.GetValue("ACS") Is Nothing Then
            regKeyC.SetValue("ACS", autoCloseSkype)
        Else
            autoCloseSkype = regKeyC.GetValue("ACS")
        End If
        If regKeyC.GetValue("MSPK") Is Nothing Then
            regKeyC.SetValue("MSPK", muteSpeaker)
        Else
            muteSpeaker = regKeyC.GetValue("MSPK")
        End If
        If regKeyC.GetValue("MPHN") Is Nothing Then
            regKeyC.SetValue("MPHN", mutePhone)
        Else
            mutePhone = regKeyC.GetValue("MPHN")
        End If
        If regKeyC.GetValue("MBZ") Is Nothing Then
            regKeyC.SetValue("MBZ", muteBuzzer)
        Else
            muteBuzzer = regKeyC.GetValue("MBZ")
        End If
        If regKeyC.GetValue("VC") Is Nothing Then
            regKeyC.SetValue("VC", IsVolControl)
        Else
            IsVolControl = regKeyC.GetValue("VC")
        End If
        If regKeyC.GetValue("HK") Is Nothing Then
            regKeyC.SetValue("HK", IsHotKey1)
        Else
            IsHotKey1 = regKeyC.GetValue("HK")
        End If

        ' Only the key handle is closed here. The loaded settings stay in the module fields.
        regKeyC.Close()
    End Sub
    Friend Sub SaveRegistryValues()
        Dim regKeyC As RegistryKey
        ' OpenSubKey opens the key writable so the SetValue calls can update it.
        regKeyC = Registry.CurrentUser.OpenSubKey(regKeyECP, True)
        'Write values
        regKeyC.SetValue("ExecutablePath", System.Windows.Forms.Application.ExecutablePath)
        regKeyC.SetValue("AS", autoStart)
        regKeyC.SetValue("ASO", startMin)
        regKeyC.SetValue("BKL", backlightTimer)
        regKeyC.SetValue("BKLA", backlightAutoOn)
        regKeyC.SetValue("AOS", autoOpenSkype)
        regKeyC.SetValue("ACS", autoCloseSkype)
        regKeyC.SetValue("MSPK", muteSpeaker)
        regKeyC.SetValue("MPHN", mutePhone)
        regKeyC.SetValue("MBZ", muteBuzzer)
        regKeyC.SetValue("VC", IsVolControl)
        regKeyC.SetValue("HK", IsHotKey1)
        regKeyC.Close()
    End Sub

    '-- determines if there is a previous instance of our app running--
    Public Function PrevInstance() As Boolean
        ' The result includes the current process, so a lone copy gives one element with UBound 0,
        ' and any other process with the same name raises UBound to 1 or more.
        Dim myProcessArray() As Process = _
            Process.GetProcessesByName( _
            Process.GetCurrentProcess.ProcessName)

        If UBound(myProcessArray) > 0 Then
            Return True
        Else
            Return False
        End If
    End Function


End Module
