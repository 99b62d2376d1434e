Option Explicit On
Option Strict On

Imports System.IO
Imports System.Runtime.Serialization.Formatters.Soap
Imports System.Runtime.Serialization

Public Class FPKConfigurator
    'File structure
    Private originalDirectory As String
    ''' <summary>
    ''' Nine slots, indexes 0 to 8, one for each value of the keys enum.
    ''' </summary>
    Private FPK() As String = New String(8) {}

    Public Sub New()
        ' The config path is built from this directory, so it must be set before LoadConfig runs.
        originalDirectory = Application.StartupPath
        LoadConfig()
    End Sub

    Public Function GetKeys() As String()
        ' Returns the stored array itself, so a caller's edits change the keys without saving
        ' them.
        Return FPK
    End Function

    Public Sub SaveKeys(ByVal stringArray() As String)
        ' Copies FPK.Length items, so a shorter input array makes Array.Copy throw.
        Array.Copy(stringArray, FPK, FPK.Length)
        SaveConfig()
    End Sub

    Public Sub LoadDefaults()
        'default apps for keys
        FPK(keys.VolUP) = ""
        FPK(keys.VolDown) = ""
        FPK(keys.Phone) = "WMPlayer"
        FPK(keys.Main) = "IExplore"
        FPK(keys.Power) = ""
        FPK(keys.Info) = ""
        FPK(keys.TV) = ""
        FPK(keys.ChDown) = ""
        FPK(keys.ChUp) = ""
    End Sub
    Private Sub LoadConfig()
        'deserialize the string array from xml in the startup directory
        Try
            Using input As FileStream = _
                New FileStream(originalDirectory & "\fpkconfig.xml", FileMode.Open)

                Dim context As New StreamingContext(StreamingContextStates.File)
                Dim soapFormat As New SoapFormatter(Nothing, context)
                ' Replaces FPK with whatever array the file holds, so its length follows the file.
                FPK = CType(soapFormat.Deserialize(input), String())
            End Using
        Catch e As Exception
            ' Any failure, such as a missing file on first run, falls back to defaults and writes
            ' a new file.
            MessageBox.Show(e.Message)
            LoadDefaults()
            SaveConfig()
        End Try
    End Sub
    Private Sub SaveConfig()
        'serialize string array to xml in the startup directory
        Try
            Using output As FileStream = _
                New FileStream(originalDirectory & "\fpkconfig.xml", FileMode.Create)

                Dim context As New StreamingContext(StreamingContextStates.File)
                Dim soapFormat As New SoapFormatter(Nothing, context)
                soapFormat.Serialize(output, FPK)
            End Using
        Catch e As Exception
            MessageBox.Show(e.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each value's position is its index into FPK, so reordering moves which app each key gets.
    ''' </summary>
    Private Enum keys
        VolDown
        VolUP
        Phone
        Main
        Power
        Info
        TV
        ChDown
        ChUp
    End Enum
End Class
