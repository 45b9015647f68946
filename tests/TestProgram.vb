Imports System.Reflection
Imports Mono.Data.Sqlite
Imports YA0310

''' <summary>
''' Starts the program on a test database of its own, and presses keys as a user would.
''' </summary>
Module TestProgram

    ' A store, its masters, two of its products, one of another store, one of store 0 and a purchase.
    Public Const SAMPLE_ROWS As String = "
        insert into TENPO values (1, '本店');
        insert into MAKER values (100, 'ブランドA');
        insert into KISETU values (5, '春物');
        insert into BUMON values (1, 12, '婦人服');
        insert into SYOHN (KAISYA, TENPO, CD, BUMON, NM, MAKER, ESDATE, SSDATE, UKINS, UKIN, KISETU)
            values (1, 1, 4901234567894, 12, 'ブラウス', 100, 20160219, 20160301, 1296, 1200, 5);
        insert into SYOHN (KAISYA, TENPO, CD, NM) values (1, 1, 4900000000001, 'スカート');
        insert into SYOHN (KAISYA, TENPO, CD, NM) values (1, 2, 4900000000002, '他店の商品');
        insert into SYOHN (KAISYA, TENPO, CD, NM, SSDATE) values (1, 0, 4901234567894, '全店', 20160301);
        insert into SITZM values (1, 4901234567894, 20160225, 345, 0);"

    ''' <summary>
    ''' Makes a database from src/YA0310.sql plus the given SQL, points the settings at it and shows
    ''' the main window, whose Load runs the module's start-up.
    ''' </summary>
    Function StartProgram(ByVal strRowsSQL As String) As frmYA0310
        Dim strDB As String = IO.Path.Combine(IO.Path.GetTempPath, "YA0310-test-" & Guid.NewGuid.ToString("N") & ".db")
        Using cnn As New SqliteConnection("Data Source=" & strDB)
            cnn.Open()
            Using cmd As SqliteCommand = cnn.CreateCommand
                cmd.CommandText = IO.File.ReadAllText("YA0310.sql") & strRowsSQL
                cmd.ExecuteNonQuery()
            End Using
        End Using
        SetSetting("ConnectionString", "Data Source=" & strDB)

        Dim frmMain As frmYA0310 = YA0310.My.MyProject.Forms.frmYA0310
        frmMain.Show()
        Application.DoEvents()
        Return frmMain
    End Function

    Sub SetSetting(ByVal strName As String, ByVal objValue As Object)
        YA0310.My.MySettings.Default.Item(strName) = objValue
    End Sub

    ''' <summary>
    ''' Raises KeyDown on the control (or form) as the keyboard does.
    ''' </summary>
    Sub PressKey(ByVal ctl As Control, ByVal key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, New Object() {New KeyEventArgs(key)})
    End Sub

    ''' <summary>
    ''' Runs the action once the modal form is on screen (from inside its ShowDialog).
    ''' </summary>
    Sub WhenShown(ByVal frm As Form, ByVal act As Action)
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 If Not frm.Visible Then Exit Sub
                                 tmr.Stop()
                                 Try
                                     act()
                                 Catch ex As Exception
                                     frm.Close()     ' the test's own asserts then fail
                                 End Try
                             End Sub
        tmr.Start()
    End Sub

    ''' <summary>
    ''' Runs the action, answering the message box it shows; returns that message, or Nothing.
    ''' </summary>
    Function MessageShownBy(ByVal act As Action) As String
        Dim strMessage As String = Nothing
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each frm As Form In Application.OpenForms
                                     If frm.GetType.Name <> "MessageBoxForm" Then Continue For
                                     strMessage = CStr(frm.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm))
                                     frm.Close()
                                     Exit For
                                 Next
                             End Sub
        tmr.Start()
        Try
            act()
        Finally
            tmr.Dispose()
        End Try
        Return strMessage
    End Function

End Module
