Imports System.Data.OracleClient

''' <summary>
''' データベース接続（共通）
''' </summary>
Public Class clsCommDB

    Public mcnnMate As OracleConnection         ' 接続
    ''' <summary>
    ''' Every fncReader call resets this one command's text and parameters, and each caller in these
    ''' files closes its reader before the next query.
    ''' </summary>
    Public mcmdMate As OracleCommand            ' コマンド（共用）

    Public Sub New(ByVal strConnect As String)
        mcnnMate = New OracleConnection(strConnect)
        mcnnMate.Open()
        mcmdMate = New OracleCommand
        mcmdMate.Connection = mcnnMate
    End Sub

    ''' <summary>
    ''' ＳＱＬを実行する。パラメータは 名前, 値 の順に並べる（数値）
    ''' </summary>
    Public Function fncReader(ByVal strSQL As String, ByVal ParamArray objParams() As Object) As OracleDataReader

        With mcmdMate
            .CommandText = strSQL
            .Parameters.Clear()
            ' Arguments are read as name/value pairs: ("KAISYA", 1, "CD", 5) binds two Number
            ' parameters. A trailing name with no value is skipped because the loop stops at
            ' Length - 2, and an empty list binds none.
            For i As Integer = 0 To objParams.Length - 2 Step 2
                .Parameters.Add(CStr(objParams(i)), OracleType.Number).Value = objParams(i + 1)
            Next
            Return .ExecuteReader
        End With

    End Function

End Class
