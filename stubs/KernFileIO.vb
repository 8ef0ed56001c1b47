' Stand-in for the host editor's file library: reads or writes one file of the project or of the
' export. The host program itself can't be had here.
Namespace KernFileIO

    Public Class KernFileIO
        Private m_writer As IO.StreamWriter
        Private m_reader As IO.StreamReader

        ''' <summary>Opens the file at path for writing (replacing it) or for reading.</summary>
        Public Sub New(ByVal path As String, ByVal write As Boolean)
            If write Then
                m_writer = New IO.StreamWriter(path)
            Else
                m_reader = New IO.StreamReader(path)
            End If
        End Sub

        ''' <summary>Writes the text as given.</summary>
        Public Sub WriteString(ByVal text As String)
            m_writer.Write(text)
        End Sub

        ''' <summary>Reads back one string that was written: one line, Nothing at the end of the file.</summary>
        Public Sub LoadStringW(ByRef text As String)
            text = m_reader.ReadLine()
        End Sub

        Public Sub Close()
            If m_writer IsNot Nothing Then m_writer.Close()
            If m_reader IsNot Nothing Then m_reader.Close()
        End Sub
    End Class

End Namespace
