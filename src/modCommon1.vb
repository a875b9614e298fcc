' Shared helpers for INI settings, the Windows registry, printer page setup and MySQL queries.
' PrintSettingRead gets its layout through IniFile_Read, which wraps the ANSI
' GetPrivateProfileString call. getRegistry opens a key, asks queryRegistry about one value and
' then closes the key. putRegistry creates the key and writes a DWORD. My_SELECT and My_EXECUTE
' both run on a connection the caller owns and first switch it to the wanted database, so that
' connection's current database is state shared by every caller. Option Strict Off lets
' PrintSettingRead set properties on a late-bound printer object.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports MySql.Data.MySqlClient
Module modCommon1

    Public CherbangYangsik As String
    Public Const REG_SZ As Integer = 1
    Public Const REG_BINARY As Integer = 3
    Public Const REG_DWORD As Integer = 4
    ''' <summary>
    ''' Predefined root key handles, passed as hKey to getRegistry and putRegistry.
    ''' </summary>
    Public Const HKEY_CLASSES_ROOT As Integer = &H80000000
    Public Const HKEY_CURRENT_USER As Integer = &H80000001
    Public Const HKEY_LOCAL_MACHINE As Integer = &H80000002
    Public Const HKEY_USERS As Integer = &H80000003
    Public BasePath As String
    Public progName As String
    'INI_File Read
    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (<MarshalAs(UnmanagedType.LPStr)> ByVal lpApplicationName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpKeyName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, <MarshalAs(UnmanagedType.LPStr)> ByVal lpFileName As String) As Integer
    'INI_File Write
    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (<MarshalAs(UnmanagedType.LPStr)> ByVal lpApplicationName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpKeyName As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpString As String, <MarshalAs(UnmanagedType.LPStr)> ByVal lpFileName As String) As Integer

    Private Declare Function RegCloseKey Lib "advapi32.dll" (ByVal hKey As Long) As Long
    Private Declare Function RegQueryValueEx Lib "advapi32.dll" Alias "RegQueryValueExA" (ByVal hKey As Long, <MarshalAs(UnmanagedType.LPStr)> ByVal lpValueName As String, ByVal lpReserved As Long, ByVal lpType As Long, <MarshalAs(UnmanagedType.LPStr)> ByVal lpData As String, ByVal lpcbData As Long) As Long
    Private Declare Function RegCreateKey Lib "advapi32.dll" Alias "RegCreateKeyA" (ByVal hKey As Long, <MarshalAs(UnmanagedType.LPStr)> ByVal lpSubKey As String, ByRef phkResult As Long) As Long
    Private Declare Function RegOpenKey Lib "advapi32.dll" Alias "RegOpenKeyA" (ByVal hKey As Long, <MarshalAs(UnmanagedType.LPStr)> ByVal lpSubKey As String, ByRef phkResult As Long) As Long
    Private Declare Function RegSetValueExString Lib "advapi32.dll" Alias "RegSetValueExA" (ByVal hKey As Long, ByVal lpValueName As String, ByVal Reserved As Long, ByVal dwType As Long, ByVal lpValue As String, ByVal cbData As Long) As Long
    Private Declare Function RegSetValueEx Lib "advapi32.dll" Alias "RegSetValueExA" (ByVal hKey As Long, <MarshalAs(UnmanagedType.LPStr)> ByVal lpValueName As String, ByVal Reserved As Long, ByVal dwType As Long, ByRef lpData As Integer, ByVal cbData As Long) As Long
    Private Declare Function RegDeleteKey Lib "advapi32.dll" Alias "RegDeleteKeyA" (ByVal hKey As Long, ByVal lpSubKey As String) As Long
    Private Declare Function RegOpenKeyEx Lib "advapi32" Alias "RegOpenKeyExA" (ByVal hKey As Long, ByVal lpSubKey As String, ByVal ulOptions As Long, ByVal samDesired As Long, ByRef phkResult As Long) As Long
    Private Declare Function RegDeleteValue Lib "advapi32.dll" Alias "RegDeleteValueA" (ByVal hKey As Long, ByVal lpValueName As String) As Long

    'ini File의 해당 부분을 읽는다.

    Function IniFile_Read(iniFile As String, iniSec As String, iniCode As String) As String
        Dim vDefaultValue As String
        Dim sSize As Integer
        Dim vReturnValue As StringBuilder

        ' The buffer holds 255 characters including the terminating null, so longer values come
        ' back cut off.
        sSize = 255
        vReturnValue = New StringBuilder(sSize)

        vDefaultValue = ""
        ' A missing section, key or file yields the empty default rather than an error, and the
        ' character count the call returns is ignored.
        GetPrivateProfileString(iniSec, iniCode, vDefaultValue, vReturnValue, sSize, iniFile)

        IniFile_Read = vReturnValue.ToString()

    End Function

    'ini File을 Write한다.

    Sub IniFile_Write(ByVal iniFile As String, ByVal section As String, _
                      ByVal key As String, ByVal value As String)
        'iniFile : 파일명
        'section : 섹션명
        'key     : 키값
        'value   : 입력 값
        WritePrivateProfileString(section, key, value, iniFile)
    End Sub

    ''' <summary>
    ''' Sets a 210 by 297 user scale on the printer so drawing coordinates match A4 millimetres. It
    ''' then reads grid counts and margins from SuClient.ini in the caller's folder.
    ''' </summary>
    Public Sub PrintSettingRead(ByVal Prt As Object, ByVal tappPath As String, ByRef Cnt1 As String, ByRef Cnt2 As String)
        '### Printer의 기본값을 A4용지로 설정한다.
        Prt.ScaleLeft = 0 '<- 사용하는 프린터드라이버에 따라서 길.
        Prt.ScaleTop = 0
        Prt.ScaleHeight = 297 'A4길이
        Prt.ScaleWidth = 210 'A4폭

        'App.Path  삭제, 전역변수로 변환
        Dim vFile As String
        vFile = tappPath & "\SuClient.ini"

        ' Val turns a missing or non-numeric entry into 0, so Cnt1 and Cnt2 come back as "0"
        ' rather than as empty text.
        Cnt1 = CStr(Val(modCommon1.IniFile_Read(vFile, "YongsuPageSetup", "가로칸수")))
        Cnt2 = CStr(Val(modCommon1.IniFile_Read(vFile, "YongsuPageSetup", "세로칸수")))
        Dim Top_space As String, Left_space As String
        '여백
        Top_space = CStr(Val(IniFile_Read(vFile, "YongsuPageSetup", "위여백")))
        Left_space = CStr(Val(IniFile_Read(vFile, "YongsuPageSetup", "왼쪽여백")))
        ' A margin moves the origin. With 왼쪽여백 set to 15, ScaleLeft becomes -15, so x = 0 lands 15
        ' units right of the left edge. A zero margin leaves the origin at 0.
        If Val(Left_space) <> 0 Then
            Prt.ScaleLeft = -(Left_space)
        End If
        If Val(Top_space) <> 0 Then
            Prt.ScaleTop = -(Top_space)
        End If

    End Sub

    ''' <summary>
    ''' The result is the status code of RegQueryValueEx for keyAttr, not the data stored in the
    ''' value.
    ''' </summary>
    Public Function getRegistry(ByVal hKey As Long, ByVal subKey As String, ByVal keyAttr As String) As Long
        Dim lRetVal As Long '
        Dim lHandle As Integer '
        lHandle = 0 '
        ' The key is closed right after the single query, so no handle outlives the call.
        Call RegOpenKey(hKey, subKey, lHandle)
        lRetVal = queryRegistry(lHandle, keyAttr)
        Call RegCloseKey(lHandle)
        getRegistry = lRetVal
    End Function

    Public Function queryRegistry(ByVal hKey As Long, ByVal keyAttr As String) As Long
        Dim lDataBufferSize As Long

        lDataBufferSize = 0 '
        ' No data buffer, type or size pointer is passed, so no data is read and only the call's
        ' status is returned.
        queryRegistry = RegQueryValueEx(hKey, keyAttr, 0&, 0&, Nothing, lDataBufferSize)
    End Function

    Public Sub putRegistry(ByVal hKey As Long, ByVal subKey As String, ByVal keyAttr As String, ByVal keyVal As String, ByVal lValueType As Long)
        '.............입력
        Dim lHandle As Long '
        lHandle = 0 '
        ' RegCreateKey opens the subkey if it exists and creates it otherwise, so the write also
        ' works when the key is new.
        Call RegCreateKey(hKey, subKey, lHandle)
        ' Always writes REG_DWORD: the number's 4 bytes; keyVal must parse as a number or CInt throws.
        Call RegSetValueEx(lHandle, keyAttr, 0&, REG_DWORD, CInt(keyVal), 4)
        Call RegCloseKey(lHandle)
    End Sub

    ''' <summary>
    ''' Fills and returns a new DataTable from SQuery, and an empty or blank DBNm means "cs2002".
    ''' Any database switch stays on tCon after the call returns.
    ''' </summary>
    Public Function My_SELECT(ByVal tCon As MySqlConnection, ByVal SQuery As String, Optional ByVal DBNm As String = "") As Data.DataTable

        '데이터어뎁터
        Dim mAdapter As MySqlDataAdapter = New MySqlDataAdapter

        '커맨드
        Dim mCommand As MySqlCommand = New MySqlCommand()
        ' Each query may run for up to 300 seconds before the command times out.
        mCommand.CommandTimeout = 300

        'SELECT
        Dim dtTable As DataTable = New DataTable

        If Trim(DBNm) = "" Then
            DBNm = "cs2002"
        End If
        mCommand.Connection = tCon
        ' Names are compared case-insensitively, so ChangeDatabase runs only when the connection
        ' is on another database. For example, "CS2002" against "cs2002" skips the switch.
        If UCase(tCon.Database) <> UCase(DBNm) Then tCon.ChangeDatabase(DBNm)
        mCommand.CommandText = SQuery
        mAdapter.SelectCommand = mCommand
        mAdapter.Fill(dtTable)

        Return dtTable
    End Function

    ''' <summary>
    ''' Runs SQuery with ExecuteNonQuery on tCon after the same database switch as My_SELECT. The
    ''' affected-row count is discarded and the command keeps its default timeout.
    ''' </summary>
    Public Sub My_EXECUTE(ByVal tCon As MySqlConnection, ByVal SQuery As String, Optional ByVal DBNm As String = "")

        '커맨드
        Dim mCommand As MySqlCommand = New MySqlCommand()
        If Trim(DBNm) = "" Then
            DBNm = "cs2002"
        End If
        mCommand.Connection = tCon
        If UCase(tCon.Database) <> UCase(DBNm) Then tCon.ChangeDatabase(DBNm)
        mCommand.CommandText = SQuery
        mCommand.ExecuteNonQuery()

    End Sub

End Module
