Imports cspModCommon
Imports MySql.Data.MySqlClient

Module modMain

    ' draroNia.exe /page SECTION [YANGSIK] opens the page setup screen of that section;
    ' draroNia.exe PROGNAME PROGRAMNUM opens the program setup screen.
    Sub Main(ByVal args() As String)
        modCommon1.BasePath = Application.StartupPath
        Application.EnableVisualStyles()
        If args.Length >= 2 AndAlso args(0) = "/page" Then
            modCommon1.progName = args(1)
            If args.Length > 2 Then modCommon1.CherbangYangsik = args(2)
            Application.Run(New frmPageSetup)
        ElseIf args.Length >= 2 Then
            Application.Run(ProgramSetupOpen(args(0), args(1)))
        End If
    End Sub

    ' Connects with the [DATABASE] section of SuClient.ini, loads the reception-room options and
    ' hands the connection to a new program setup screen.
    Function ProgramSetupOpen(ByVal pName As String, ByVal programNum As String) As frmProgramSetup
        Dim ini_path As String = modCommon1.BasePath & "\SuClient.ini"
        Dim cs As New MySqlConnectionStringBuilder
        cs.Server = modCommon1.IniFile_Read(ini_path, "DATABASE", "Server")
        cs.Port = CUInt(Val(modCommon1.IniFile_Read(ini_path, "DATABASE", "Port")))
        cs.UserID = modCommon1.IniFile_Read(ini_path, "DATABASE", "User")
        cs.Password = modCommon1.IniFile_Read(ini_path, "DATABASE", "Password")
        cs.Database = modCommon1.IniFile_Read(ini_path, "DATABASE", "Database")
        cs.CharacterSet = "utf8mb4"
        cs.SslMode = MySqlSslMode.Disabled
        modCommon.myCon = New MySqlConnection(cs.ConnectionString)
        modCommon.myCon.Open()
        modCommon.WSREC.DBDir = cs.Database

        ' Kept the way frmProgramSetup keeps its 'BR' and 'JW' flags: the row ('JS', 'QR') turns
        ' the QR option on.
        BaseListData.접수실.QR사용여부 = False
        For Each r As DataRow In modCommon1.My_SELECT(modCommon.myCon, " SELECT * FROM baselist WHERE bl_gubun = 'JS' ", modCommon.WSREC.DBDir).Rows
            If r.Item("bl_code") = "QR" Then BaseListData.접수실.QR사용여부 = True
        Next

        Dim frm As New frmProgramSetup
        frm.ProgramNum = programNum
        frm.dbCon = modCommon.myCon
        frm.Dbdir = modCommon.WSREC.DBDir
        frm.ProgramSetupLoad(pName)
        Return frm
    End Function

End Module
