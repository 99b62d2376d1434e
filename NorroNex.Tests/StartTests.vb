Imports System.IO
Imports System.Reflection
Imports System.Runtime.Serialization.Formatters.Soap
Imports Microsoft.Win32
Imports NorroNex

''' <summary>
''' The program's jobs, as StarterModule.main() joins them. All tests share one registry key, the
''' module's settings and fpkconfig.xml, so they sit in one class and run one at a time.
''' </summary>
Partial Public Class NorroNexTests
    Implements IDisposable

    ''' <summary>
    ''' The text the dialog shows for a "" path; it matches the literal that Main.KeyPath turns back
    ''' into "".
    ''' </summary>
    Private Const Placeholder As String = "[Opens this Program by default]"
    ''' <summary>
    ''' FPKConfigurator reads fpkconfig.xml beside the executable, so the tests write it there.
    ''' </summary>
    Private ReadOnly configFile As String = Path.Combine(Application.StartupPath, "fpkconfig.xml")

    ''' <summary>
    ''' xunit builds a new instance for each test, so this constructor and Dispose run around every
    ''' one.
    ''' </summary>
    Public Sub New()
        ' A missing fpkconfig.xml makes FPKConfigurator wait on a MessageBox, so it is written first.
        Using output As New FileStream(configFile, FileMode.Create)
            ' Nine SOAP-serialized entries; index 0 is "", so the down row shows the placeholder.
            Call New SoapFormatter().Serialize(output, New String() {"", "up.exe", "WMPlayer", "main.exe", "", "", "", "", ""})
        End Using
        ' False suppresses the error when the key is absent, so each test starts with no key and
        ' CreateorGetRegistryValues takes its first-start path.
        Registry.CurrentUser.DeleteSubKeyTree(regKeyECP, False)
        ' Module fields live across tests, so the flags are reset to the defaults the first start
        ' would store.
        startMin = False
        IsVolControl = True
        IsHotKey1 = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Registry.CurrentUser.DeleteSubKeyTree(regKeyECP, False)
    End Sub

    ''' <summary>
    ''' A missing key or value throws here and fails the test.
    ''' </summary>
    Private Shared Function Stored(ByVal name As String) As String
        Using key As RegistryKey = Registry.CurrentUser.OpenSubKey(regKeyECP)
            Return key.GetValue(name).ToString()
        End Using
    End Function

    ''' <summary>Starts a message loop with run and calls onTick from it, once a tick, until the loop ends.</summary>
    Friend Shared Sub RunWithTicks(ByVal run As Action, ByVal onTick As Action)
        ' The timer ticks only while a message loop pumps on this thread: run must start one and
        ' onTick must end it, or run never returns.
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub() onTick()
            t.Start()
            run()
        End Using
    End Sub

    <Fact>
    Public Sub FirstStart_CreatesTheKeyWithTheDefaults()
        CreateorGetRegistryValues()
        Assert.Equal("True", Stored("AS"))
        Assert.Equal("False", Stored("ASO"))
        Assert.Equal("5", Stored("BKL"))
        Assert.Equal("True", Stored("VC"))
        Assert.Equal("True", Stored("HK"))
        Assert.Equal(Application.ExecutablePath, Stored("ExecutablePath"))
    End Sub

    <Fact>
    Public Sub Main_StartsInTheStoredMode_ShownOrHidden()
        ' Each pass stores its mode in ASO before main reads it back.
        For Each minimized As Boolean In {False, True}
            CreateorGetRegistryValues()
            startMin = minimized
            SaveRegistryValues()
            Dim shown As New List(Of Form)
            Dim normalChecked As Boolean
            RunWithTicks(AddressOf StarterModule.main,
                         Sub()
                             For Each f As Form In Application.OpenForms
                                 If f.Visible Then shown.Add(f)
                             Next
                             ' False unless exactly one form is visible.
                             normalChecked = shown.Count = 1 AndAlso CType(shown(0), Main).rdbStartNormal.Checked
                             ' Ends the loop main started, so RunWithTicks returns after the first
                             ' tick.
                             Application.Exit()
                         End Sub)
            ' Checking a button stores the start mode again, so the wrong button would flip ASO.
            Assert.Equal(minimized.ToString(), Stored("ASO"))
            Assert.Equal(If(minimized, 0, 1), shown.Count)
            Assert.Equal(Not minimized, normalChecked)
        Next
    End Sub

    <Fact>
    Public Sub PickingAStartMode_StoresASO()
        CreateorGetRegistryValues()
        Using frm As New Main
            frm.InitMainComponents()
            ' Each check stores ASO at once through rdbStart_CheckedChanged.
            frm.rdbStartMin.Checked = True
            Assert.Equal("True", Stored("ASO"))
            frm.rdbStartNormal.Checked = True
            Assert.Equal("False", Stored("ASO"))
        End Using
    End Sub

    <Fact>
    Public Sub TrayDoubleClick_ShowsTheHiddenWindow_AndClosingItEndsTheProgram()
        CreateorGetRegistryValues()
        Dim frm As New Main
        frm.InitMainComponents()
        Dim shown As Boolean
        Dim ticks As Integer
        ' Application.Run without a form does not end when a window closes; only the
        ' Application.Exit in Main_FormClosed ends it, so a second tick would mean the close did
        ' not exit.
        RunWithTicks(AddressOf Application.Run,
                     Sub()
                         ticks += 1
                         If ticks = 1 Then
                             ' NotifyIcon is not a Control, so Raise cannot reach it and its own
                             ' OnDoubleClick is invoked instead.
                             GetType(NotifyIcon).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance) _
                                 .Invoke(frm.NotifyIcon1, New Object() {EventArgs.Empty})
                             shown = frm.Visible
                             frm.Close()
                         Else
                             Application.Exit()
                         End If
                     End Sub)
        Assert.True(shown)
        Assert.Equal(1, ticks)
        ' FormClosed hides the tray icon before the program ends.
        Assert.False(frm.NotifyIcon1.Visible)
    End Sub
End Class
