Imports System.Data.OracleClient

''' <summary>
''' 部門マスタ
''' </summary>
Public Class clsBumon

    Public mintKaisya As Integer                ' 会社
    Public mintCd As Integer                    ' 部門コード
    Public mstrBumon_Name As String = ""        ' 部門名称

    ''' <summary>
    ''' 部門の存在チェック（有りのとき True、名称をセット）
    ''' </summary>
    Public Function fncBumon_Check() As Boolean

        ' Looks up one department by company and code; fncReader binds both as numeric parameters,
        ' so gobjCommDB must already exist (sub初期処理 creates it).
        Dim dr As OracleDataReader = gobjCommDB.fncReader("select NM from BUMON where KAISYA = :KAISYA and CD = :CD", "KAISYA", mintKaisya, "CD", mintCd)

        fncBumon_Check = dr.Read
        If fncBumon_Check = True Then
            mstrBumon_Name = dr.Item("NM").ToString
        Else
            ' Clearing the name on a miss keeps a name from an earlier successful check from
            ' staying behind.
            mstrBumon_Name = ""
        End If
        dr.Close()

    End Function

End Class
