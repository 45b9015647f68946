' Stand-in for SATO's MLme printer control (a device driver that can't be had here). It reads the
' layout file in its own plain format, one input field a line, comma-separated:
'   name,type,vertical position,digits,horizontal position,rotation,pitch,height,width,character kind
' and, in place of a printer, writes each label as text to an output file: the MLME_OUTPUT
' environment variable names it, MLmeOutput.txt in the current folder otherwise.
Imports System.Collections.Generic
Imports System.IO
Imports System.Windows.Forms

Namespace MLMECONTROLLib
    Public Enum Protocols
        CMD_PROPERTY
    End Enum

    Public Enum OutCuts
        CMD_CUTTER_OFF
        CMD_CUTTER_ON1
    End Enum
End Namespace

Namespace AxMLMECONTROLLib
    Public Class AxMLmeControl
        Inherits Control

        Public Property LayoutFile As String = ""
        Public Property Protocol As MLMECONTROLLib.Protocols
        Public Property Setting As String = ""
        Public Property OutCut As MLMECONTROLLib.OutCuts
        Public Property MultiCut As Integer

        Private mobjWriter As StreamWriter
        Private ReadOnly mlstNames As New List(Of String)
        Private ReadOnly mdicData As New Dictionary(Of String, String)

        ''' <summary>The layout's input fields from the intPos-th on; 0 when read, -1 when the file can't be.</summary>
        Public Function GetInputFields(ByRef intPos As Integer, ByRef objFieldsData As Object) As Integer
            Dim strLines() As String
            Try
                strLines = File.ReadAllLines(LayoutFile)
            Catch ex As Exception
                Return -1
            End Try
            Dim lstFields As New List(Of String)
            mlstNames.Clear()
            For i As Integer = intPos To strLines.Length - 1
                If strLines(i).Trim = "" Then Continue For
                lstFields.Add(strLines(i))
                mlstNames.Add(strLines(i).Split(","c)(0))
            Next
            objFieldsData = lstFields.ToArray
            Return 0
        End Function

        ''' <summary>Hands the value of one input field over; -1 where the fields last read have no such name.</summary>
        Public Function SetInputData(ByVal strName As String, ByVal strData As String) As Integer
            If Not mlstNames.Contains(strName) Then Return -1
            mdicData(strName) = strData
            Return 0
        End Function

        Public Function OpenPort(ByVal intPort As Integer) As Integer
            Dim strFile As String = Environment.GetEnvironmentVariable("MLME_OUTPUT")
            If String.IsNullOrEmpty(strFile) Then strFile = "MLmeOutput.txt"
            Try
                mobjWriter = New StreamWriter(strFile, True)
            Catch ex As Exception
                Return -1
            End Try
            Return 0
        End Function

        Public Function Output() As Integer
            If mobjWriter Is Nothing Then Return -1
            mobjWriter.WriteLine("LAYOUT=" & LayoutFile)
            mobjWriter.WriteLine("SETTING=" & Setting)
            mobjWriter.WriteLine("OUTCUT=" & OutCut.ToString & " MULTICUT=" & MultiCut)
            For Each kv As KeyValuePair(Of String, String) In mdicData
                mobjWriter.WriteLine(kv.Key & "=" & kv.Value)
            Next
            mobjWriter.WriteLine()
            mdicData.Clear()
            Return 0
        End Function

        Public Sub ClosePort()
            If mobjWriter IsNot Nothing Then mobjWriter.Close()
            mobjWriter = Nothing
        End Sub
    End Class
End Namespace
