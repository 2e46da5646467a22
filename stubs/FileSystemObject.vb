''' <summary>
''' Stand-in for Scripting.FileSystemObject, Windows' script run-time, which CreateObject asks for
''' and which these machines lack. Only CreateTextFile is here; the StreamWriter it returns gives the
''' WriteLine and Close that the program calls on the file.
''' </summary>
Namespace Global.Scripting

    Public Class FileSystemObject

        Public Function CreateTextFile(ByVal FileName As String, ByVal Overwrite As Boolean) As System.IO.StreamWriter
            Return New System.IO.StreamWriter(New System.IO.FileStream(FileName, If(Overwrite, System.IO.FileMode.Create, System.IO.FileMode.CreateNew)))
        End Function

    End Class

End Namespace
