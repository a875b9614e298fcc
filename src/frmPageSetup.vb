''' <summary>
''' Stores print-layout settings from a tabbed dialog into SuClient.ini under BasePath through
''' IniFile_Write. Saving writes only the settings of the tab currently selected, and each group is
''' tagged with the unit "1/100 inch". Page and barcode values go to the progName section, while
''' image and Cb values go to the section named progName followed by CherbangYangsik. Page and Cb
''' values are range-checked with Val before anything is written, and the form closes after the save
''' attempt either way.
''' </summary>
Public Class frmPageSetup

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Closes without writing any setting.
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' The tab index picks one save routine, so an index outside 0–3 writes nothing.
        Select Case sTab.SelectedTabIndex
            Case 0
                Call PageSave()
            Case 1
                Call ImageSave()
            Case 2
                Call BarcodeSave()
            Case 3
                Call CbPageSave()
        End Select
        Me.Close()
    End Sub

    Private Sub ImageSave()
        Dim ini_path As String
        ini_path = BasePath & "\SuClient.ini"

        Call IniFile_Write(ini_path, progName & CherbangYangsik, "단위", "1/100 inch")
        Call IniFile_Write(ini_path, progName & CherbangYangsik, "위", txtTop1.Text)
        Call IniFile_Write(ini_path, progName & CherbangYangsik, "왼쪽", txtLeft1.Text)
    End Sub

    Private Sub BarcodeSave()
        Dim ini_path As String
        ini_path = BasePath & "\SuClient.ini"

        Call IniFile_Write(ini_path, progName, "단위", "1/100 inch")
        Call IniFile_Write(ini_path, progName, "위", txtBarcodeTop.Text)
        Call IniFile_Write(ini_path, progName, "왼쪽", txtBarcodeLeft.Text)
        Call IniFile_Write(ini_path, progName, "높이", txtBarcodeHeight.Text)
        Call IniFile_Write(ini_path, progName, "넓이", txtBarcodeWidth.Text)
    End Sub

    Private Sub PageSave()
        ' Val reads the leading number of the text, so blank or non-numeric input becomes 0 and
        ' fails this check; for example, "140" passes, while "150" is rejected and no key is
        ' written.
        If Val(txtRow.Text) < 132 Or Val(txtRow.Text) > 144 Then
            MsgBox("가로칸수는 132 ~ 144 사이값으로 입력하세요!", MsgBoxStyle.Information, "예 시 회 사")
            Exit Sub
        End If
        If Val(txtCol.Text) < 92 Or Val(txtCol.Text) > 104 Then
            MsgBox("세로칸수는 92 ~ 104 사이값으로 입력하세요!", MsgBoxStyle.Information, "예 시 회 사")
            Exit Sub
        End If

        Dim ini_path As String
        ini_path = BasePath & "\SuClient.ini"
        Call IniFile_Write(ini_path, progName, "단위", "1/100 inch")
        Call IniFile_Write(ini_path, progName, "가로칸수", txtRow.Text)
        Call IniFile_Write(ini_path, progName, "세로칸수", txtCol.Text)
        Call IniFile_Write(ini_path, progName, "위여백", txtTop.Text)
        Call IniFile_Write(ini_path, progName, "왼쪽여백", txtLeft.Text)
    End Sub

    Private Sub CbPageSave()
        ' Both margins must lie within -100..100 before either is written; blank input reads as 0
        ' and so passes.
        If Val(txtCbTop.Text) < -100 Or Val(txtCbTop.Text) > 100 Or Val(txtCbLeft.Text) < -100 Or Val(txtCbLeft.Text) > 100 Then
            MsgBox("여백은 -100 ~ 100 사이값으로 입력하세요!", MsgBoxStyle.Information, "예 시 회 사")
            Exit Sub
        End If

        Dim ini_path As String
        ini_path = BasePath & "\SuClient.ini"
        Call IniFile_Write(ini_path, progName & CherbangYangsik, "단위", "1/100 inch")
        Call IniFile_Write(ini_path, progName & CherbangYangsik, "위여백", txtCbTop.Text)
        Call IniFile_Write(ini_path, progName & CherbangYangsik, "왼쪽여백", txtCbLeft.Text)
    End Sub

    Private Sub frmPageSetup_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
