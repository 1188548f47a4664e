Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' Writes the page class's string resource (type 0xEBB, id 101) as a .res file. The text file holds
''' the chunks, each under a line "@@@ chunk OFFSET SIZE" as the page class fixes them; each chunk is
''' padded with spaces to its size, and one that is too long, or out of place, fails the build.
''' Usage: StringResource CHUNKS.txt OUTPUT.res
''' </summary>
Module Program
    Function Main(ByVal args As String()) As Integer
        Dim parts As String() = Regex.Split(File.ReadAllText(args(0)), "^@@@ chunk (\d+) (\d+)\r?\n", RegexOptions.Multiline)
        Dim data As New MemoryStream()
        For i As Integer = 1 To parts.Length - 1 Step 3
            Dim offset As Integer = CInt(parts(i)), size As Integer = CInt(parts(i + 1))
            Dim bytes As Byte() = Encoding.UTF8.GetBytes(Regex.Replace(parts(i + 2), "\r?\n$", ""))
            If offset <> data.Length Then
                Console.Error.WriteLine("{0}: error: chunk at {1} should start at {2}", args(0), offset, data.Length)
                Return 1
            End If
            If bytes.Length > size Then
                Console.Error.WriteLine("{0}: error: chunk at {1} is {2} bytes, over its size {3}", args(0), offset, bytes.Length, size)
                Return 1
            End If
            data.Write(bytes, 0, bytes.Length)
            data.Write(Encoding.ASCII.GetBytes(New String(" "c, size - bytes.Length)), 0, size - bytes.Length)
        Next
        Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(args(1))))
        Using w As New BinaryWriter(File.Create(args(1)))
            ' A .res file: an empty entry, then the resource. Each header: data size, header size,
            ' type and name as numbers, data version, memory flags, language, version, characteristics.
            For Each entry As Integer() In {New Integer() {0, 0, 0, 0}, New Integer() {CInt(data.Length), &HEBB, 101, &H30}}
                w.Write(entry(0)) : w.Write(32)
                w.Write(&HFFFFUS) : w.Write(CUShort(entry(1))) : w.Write(&HFFFFUS) : w.Write(CUShort(entry(2)))
                w.Write(0) : w.Write(CUShort(entry(3))) : w.Write(0US) : w.Write(0) : w.Write(0)
            Next
            w.Write(data.ToArray())
            While w.BaseStream.Length Mod 4 <> 0
                w.Write(CByte(0))
            End While
        End Using
        Return 0
    End Function
End Module
