''' <summary>
''' Writes the graph pages' string resource, the build's step before App.dll is compiled: the
''' page text files named after the output file, in order, into one Win32 .res file. It holds the
''' empty entry that opens every .res file, then one entry of type 0xEBB and ID 101, where ASP.NET
''' reads a page assembly's text.
''' </summary>
Module Program

    Sub Main(ByVal args As String())
        Dim text = args.Skip(1).SelectMany(Function(page) File.ReadAllBytes(page)).ToArray()
        Using writer As New BinaryWriter(File.Create(args(0)))
            WriteHeader(writer, 0, 0, 0)
            WriteHeader(writer, text.Length, &HEBB, 101)
            writer.Write(text)
            writer.Write(New Byte((4 - text.Length Mod 4) Mod 4 - 1) {})
        End Using
    End Sub

    ''' <summary>
    ''' A 32-byte entry header: data and header size, type and name as ordinals, then data
    ''' version, memory flags, language, version and characteristics, all 0.
    ''' </summary>
    Private Sub WriteHeader(ByVal writer As BinaryWriter, ByVal size As Integer, ByVal type As UShort, ByVal id As UShort)
        writer.Write(size)
        writer.Write(32)
        For Each word As UShort In {&HFFFF, type, &HFFFF, id}
            writer.Write(word)
        Next
        writer.Write(New Byte(15) {})
    End Sub

End Module
