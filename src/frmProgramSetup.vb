Imports cspModCommon

Public Class frmProgramSetup
    Inherits DevComponents.DotNetBar.OfficeForm

    Dim iniSection As String

    Friend ProgramNum As String
    Friend dbCon As MySql.Data.MySqlClient.MySqlConnection
    Friend Dbdir As String

    ''' <summary>
    ''' Callers should set ProgramNum, dbCon and Dbdir before calling, since the "05" branch queries
    ''' with them.
    ''' </summary>
    Public Sub ProgramSetupLoad(ByVal pName As String)
        modCommon1.progName = pName
        ' Every ini key of this form is read and written under this section, so it must be set
        ' before ProgramSetupRead runs.
        iniSection = modCommon1.progName + "기타설정"
        Me.Text = modCommon1.progName + " 기타설정"

        lblQRCode.Visible = BaseListData.접수실.QR사용여부
        chkQRCode.Visible = BaseListData.접수실.QR사용여부

        ProgramSetupRead()

        If ProgramNum = "05" Then
            pnlTerm.Visible = False
            QueuePanel.Visible = False
            pnlBang.Visible = True

            Dim S As String
            ' This picks rows whose kt_code begins with "19", excluding the "19…00" row.
            S = " SELECT * FROM kt WHERE LEFT(kt_code,2) = '19' " &
                " AND MID(kt_code, 3)  <> '00' " &
                " AND kt_kita ='05' ORDER BY kt_code  "
            Dim DR As DataTable
            DR = modCommon1.My_SELECT(dbCon, S, Dbdir)
            If DR.Rows.Count > 0 Then
                cmbBang.Items.Clear()
                For Each r As DataRow In DR.Rows
                    Dim bun As String = Mid(Trim(r.Item("kt_code") & ""), 3, 2)
                    Dim myung As String = Trim(r.Item("kt_myung") & "")
                    ' The entry is a fixed-width line: the code suffix padded to 3 characters,
                    ' then the name padded to 30, then kt_username. For example, kt_code "1903"
                    ' with username "1abc" puts '1' at character 34.
                    cmbBang.Items.Add(LSet(bun, 3) + LSet(myung, 30) + Trim(r.Item("kt_username") & ""))
                Next
            End If
            DR = Nothing
        Else
            pnlBang.Visible = False
        End If

    End Sub

    Public Sub ProgramSetupRead()
        Dim ini_path As String = modCommon1.BasePath & "\SuClient.ini"

        ' Val of a missing or empty value gives 0, so an unset interval falls back to 60 minutes.
        Dim nChecktime As Integer = Val(modCommon1.IniFile_Read(ini_path, iniSection, "체크주기(분)"))
        If nChecktime <= 0 Then nChecktime = 60
        txtCheckTerm.Value = nChecktime

        If BaseListData.접수실.QR사용여부 Then
            Dim qr사용 As String = modCommon1.IniFile_Read(ini_path, iniSection, "QR코드연동사용")
            chkQRCode.Checked = Trim(qr사용) = "1"
        End If
    End Sub

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click
        Dim CheckTerm As Integer = txtCheckTerm.Value
        Dim ini_path As String = modCommon1.BasePath & "\SuClient.ini"

        ' A value of 90 is stored as 60, and 0 is also stored as 60.
        If CheckTerm = 0 Or CheckTerm > 60 Then CheckTerm = 60

        If ProgramNum <> "05" Then
            modCommon1.IniFile_Write(ini_path, iniSection, "자동로그인", "1")
            modCommon1.IniFile_Write(ini_path, iniSection, "체크주기(분)", CheckTerm)
        End If

        If ProgramNum = "05" Then
            If Trim(cmbBang.Text) <> "" Then
                ' The first 3 characters of the entry are the padded suffix, so "03 " rebuilds
                ' kt_code "1903".
                Dim kt_code As String = "19" & Trim(cmbBang.Text.Substring(0, 3)).Replace("'", "''")
                Dim auto As String = IIf(ChkAuto.Checked, "1", "0")
                Dim s As String
                ' Only the first character of kt_username is replaced by the flag, and MID keeps
                ' the rest from character 2.
                s = " UPDATE kt SET kt_username = CONCAT('" & auto & "', Mid(kt_username, 2)) " _
                    & " WHERE kt_code = '" & kt_code & "' "
                modCommon1.My_EXECUTE(dbCon, s, Dbdir)
            End If
        End If

        Dim sBR As String
        ' Each flag is stored only by whether its row exists: REPLACE adds or refreshes the row,
        ' and DELETE clears it.
        If HoldPatientsCheckBox.Checked Then
            sBR = " REPLACE INTO baselist(bl_gubun, bl_code, bl_myung) "
            sBR = sBR + " VALUES('JS', 'BR', '전체대기 보류환자 표시') "
            modCommon1.My_EXECUTE(modCommon.myCon, sBR, modCommon.WSREC.DBDir)
        Else
            sBR = " DELETE FROM baselist WHERE bl_gubun = 'JS' AND bl_code = 'BR' "
            modCommon1.My_EXECUTE(modCommon.myCon, sBR, modCommon.WSREC.DBDir)
        End If

        sBR = Nothing
        If CompletedPatientsCheckBox.Checked Then
            sBR = " REPLACE INTO baselist(bl_gubun, bl_code, bl_myung) "
            sBR = sBR + " VALUES('JS', 'JW', '지원실 완료환자 표시') "
            modCommon1.My_EXECUTE(modCommon.myCon, sBR, modCommon.WSREC.DBDir)
        Else
            sBR = " DELETE FROM baselist WHERE bl_gubun = 'JS' AND bl_code = 'JW' "
            modCommon1.My_EXECUTE(modCommon.myCon, sBR, modCommon.WSREC.DBDir)
        End If

        If BaseListData.접수실.QR사용여부 Then
            modCommon1.IniFile_Write(ini_path, iniSection, "QR코드연동사용", If(chkQRCode.Checked, "1", "0"))
        End If

        Me.Close()
    End Sub

    Private Sub cmbBang_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBang.SelectedIndexChanged
        ' Character 34 is the first character of kt_username, by the layout built in
        ' ProgramSetupLoad.
        If Mid(cmbBang.Text, 34, 1) = "1" Then
            ChkAuto.Checked = True
        Else
            ChkAuto.Checked = False
        End If
    End Sub

    Private Sub frmProgramSetup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim sBR As String
        HoldPatientsCheckBox.Checked = False
        CompletedPatientsCheckBox.Checked = False
        sBR = " SELECT * FROM baselist WHERE bl_gubun = 'JS' "
        Dim DR1 As DataTable
        DR1 = modCommon1.My_SELECT(modCommon.myCon, sBR, modCommon.WSREC.DBDir)
        If DR1.Rows.Count <> 0 Then
            For Each r As DataRow In DR1.Rows
                If r.Item("bl_code") = "BR" Then
                    HoldPatientsCheckBox.Checked = True
                ElseIf r.Item("bl_code") = "JW" Then
                    CompletedPatientsCheckBox.Checked = True
                End If
            Next
        Else
            HoldPatientsCheckBox.Checked = False
            CompletedPatientsCheckBox.Checked = False
        End If

    End Sub
End Class
