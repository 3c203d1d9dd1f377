' Stand-in for the maker's logging library (xenix.log): a plain text log file that grows and starts afresh past its size limit.
Imports System.IO

Namespace xenix.log

    Public Class Logger
        Public Enum LogTyp
            Normal
        End Enum

        Private ReadOnly _path As String
        Private ReadOnly _maxBytes As Long

        Public Sub New(folder As String, fileName As String, typ As LogTyp, maxBytes As Long)
            _path = Path.Combine(folder, fileName)
            _maxBytes = maxBytes
        End Sub

        Public Function dodaj(text As String) As String
            Dim line As String = Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & text
            SyncLock Me
                If File.Exists(_path) AndAlso New FileInfo(_path).Length > _maxBytes Then File.Delete(_path)
                File.AppendAllText(_path, line & Environment.NewLine)
            End SyncLock
            Return line
        End Function

        Public Function dodaj(ex As Exception, text As String) As String
            Return dodaj(text & " " & ex.ToString())
        End Function
    End Class

    Public Class logi
        Public Enum LogTyp
            Plik
        End Enum

        Public Sub New(folder As String, fileName As String, typ As LogTyp, maxBytes As Long)
        End Sub
    End Class

End Namespace
