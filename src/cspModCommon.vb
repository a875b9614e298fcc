Imports MySql.Data.MySqlClient

Namespace Global.cspModCommon

    Module modCommon
        ' The program's connection and the database it works in, set by the start.
        Public myCon As MySqlConnection
        Public WSREC As WorkStationRecord

        Public Structure WorkStationRecord
            Public DBDir As String
        End Structure
    End Module

    Module BaseListData
        ' The reception-room options of table baselist, loaded by the start.
        Public 접수실 As 접수실설정

        Public Structure 접수실설정
            Public QR사용여부 As Boolean
        End Structure
    End Module

End Namespace
