Imports System.IO
Imports System.Text

' Build step of App.vbproj: writes the page class's string resource, a .res file whose Win32 resource 101
' holds the parts of a markup file (split at lines that hold only %%), each padded with spaces to its length.
' Usage: StringResource SOURCE LENGTHS(;-separated) OUTPUT
Module Program

    Function Main(ByVal args As String()) As Integer
        Dim parts As String() = File.ReadAllText(args(0)).Replace(vbCrLf, vbLf).Split(New String() {vbLf & "%%" & vbLf}, StringSplitOptions.None)
        Dim sizes As String() = args(1).Split(";"c)
        Dim literals As New StringBuilder()
        For i As Integer = 0 To sizes.Length - 1
            If parts(i).Length > CInt(sizes(i)) Then
                Console.Error.WriteLine(args(0) & ": part " & (i + 1) & " is longer than " & sizes(i) & " characters.")
                Return 1
            End If
            literals.Append(parts(i).PadRight(CInt(sizes(i))))
        Next
        Dim data As Byte() = Encoding.ASCII.GetBytes(literals.ToString())
        Using writer As New BinaryWriter(File.Create(args(2)))
            ' An empty entry, then resource type 101, name 101, with the data padded to a multiple of 4 bytes.
            For Each id As Integer In {0, 101}
                writer.Write(If(id = 0, 0, data.Length))
                writer.Write(32)
                writer.Write(&HFFFF Or (id << 16))
                writer.Write(&HFFFF Or (id << 16))
                writer.Write(0)
                writer.Write(CShort(&H30))
                writer.Write(CShort(0))
                writer.Write(0)
                writer.Write(0)
            Next
            writer.Write(data)
            writer.Write(New Byte(3) {}, 0, (4 - data.Length Mod 4) Mod 4)
        End Using
        Return 0
    End Function
End Module
