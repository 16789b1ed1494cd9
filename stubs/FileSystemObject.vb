' Stand-in for the Windows Scripting Runtime's FileSystemObject, a COM object that these machines
' lack. Mono's CreateObject("Scripting.FileSystemObject") finds this class by its full name.
' It holds only the members that Math.vb calls: mode 1 reads a text file, mode 2 overwrites it.
Namespace Global.Scripting

    Public Class FileSystemObject

        Public Function OpenTextFile(FileName As String, IOMode As Integer) As TextStream
            Return New TextStream(FileName, IOMode)
        End Function

    End Class

    Public Class TextStream

        Private ReadOnly reader As System.IO.StreamReader
        Private ReadOnly writer As System.IO.StreamWriter

        Public Sub New(FileName As String, IOMode As Integer)
            If IOMode = 1 Then
                reader = New System.IO.StreamReader(FileName)
            Else
                writer = New System.IO.StreamWriter(FileName, False)
                writer.NewLine = vbCrLf
            End If
        End Sub

        Public Function ReadAll() As String
            Return reader.ReadToEnd()
        End Function

        Public Sub WriteLine(Text As String)
            writer.WriteLine(Text)
        End Sub

        Public Sub Close()
            If reader IsNot Nothing Then reader.Close()
            If writer IsNot Nothing Then writer.Close()
        End Sub

    End Class

End Namespace
