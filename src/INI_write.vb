' Starts the program. Main reads the Prompt key in the Passwd section of knj.ini, in the
' executable's folder, and compares it with PasswordKey. On a match Run_SW is set to 0; otherwise
' frmDialogs is shown modally first. Kcodeget is then shown modally, with List_cmd visible only
' when Run_SW is 0. ReadINI and WriteIni wrap the ANSI profile-string API.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic
Imports System

Module INI_write

    'INI書き出し=====================================
#Region "Iniファイル操作"
    Public Declare Function GetPrivateProfileString Lib "KERNEL32.DLL" Alias "GetPrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    Public Declare Function WritePrivateProfileString Lib "KERNEL32.DLL" Alias "WritePrivateProfileStringA" (ByVal lpAppName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer

    ''' <summary>
    ''' Starts with a backslash so it can be appended directly to Application.StartupPath.
    ''' </summary>
    Public Const INIfile As String = "\knj.ini" 'イニシャイルファイル名
    Public Const PasswordKey As String = "YOUR_PASSWORD_KEY" 'パスワード制御名
    Public Run_SW As Integer
#End Region


    Public Function ReadINI(ByVal ApName As String, ByVal KeyName As String, ByVal Defaults As String, ByVal Filename As String) As String
        Dim R_Value As String

        ' The API copies a null-terminated value into this 255-character buffer, so at most 254
        ' characters come back; the result is the text before the first null, e.g. abc followed by
        ' a null gives abc.
        R_Value = Space(255)
        GetPrivateProfileString(ApName, KeyName, Defaults, R_Value, Len(R_Value), Filename)
        ReadINI = Left(R_Value, InStr(R_Value, vbNullChar) - 1)
    End Function

    Public Sub WriteIni(ByVal ApName As String, ByVal KeyName As String, ByVal Param As String, ByVal Filename As String)
        Call WritePrivateProfileString(ApName, KeyName, Param, Filename)

    End Sub

    ''' <summary>
    ''' Windows Forms dialogs need a single-threaded apartment thread.
    ''' </summary>
    <STAThread()>
    Public Sub Main()
        If GetPassword() = PasswordKey Then
            Run_SW = 0
        Else
            frmDialogs.ShowDialog()
        End If
        If Run_SW = 0 Then
            Kcodeget.List_cmd.Visible = True
        Else
            Kcodeget.List_cmd.Visible = False
        End If
        Kcodeget.ShowDialog()

    End Sub
    Public Function GetPassword() As String
        On Error GoTo L0
        GetPassword = ReadINI("Passwd", "Prompt", "", Application.StartupPath & INIfile)
        Exit Function
L0:
        GetPassword = True
    End Function
End Module
