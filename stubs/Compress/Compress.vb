' Stand-in for the lz32.dll calls (LZOpenFile, LZCopy, LZClose) that UpdValnono makes through the class Compress:
' a managed expander of the files packed by Microsoft's compress.exe (SZDD format); a file that is not packed
' is copied as it is, as lz32 does. Only the members the program calls are here.
Imports System.IO

Public Class Compress

    Public Structure OFSTRUCT
        Public cBytes As Byte
        Public fFixedDisk As Byte
        Public nErrCode As Short
        Public Reserved1 As Short
        Public Reserved2 As Short
        Public szPathName As String
    End Structure

    Private Const OF_CREATE As Integer = &H1000
    Private Const LZERROR_BADINHANDLE As Integer = -1
    Private Const LZERROR_BADOUTHANDLE As Integer = -2
    Private Const LZERROR_READ As Integer = -3
    Private Const LZERROR_WRITE As Integer = -4
    Private Shared ReadOnly Magic As Byte() = {&H53, &H5A, &H44, &H44, &H88, &HF0, &H27, &H33}

    Private Shared ReadOnly OpenFiles As New Dictionary(Of Integer, FileStream)
    Private Shared NextHandle As Integer = 1

    ''' <summary>Opens a file to read (wStyle 0) or makes it (OF_CREATE); on failure sets nErrCode and returns a negative value.</summary>
    Public Shared Function LZOpenFile(ByVal lpFileName As String, ByRef lpReOpenBuf As OFSTRUCT, ByVal wStyle As Integer) As Integer
        Dim fs As FileStream
        Try
            If (wStyle And OF_CREATE) <> 0 Then
                fs = New FileStream(lpFileName, FileMode.Create, FileAccess.Write)
            Else
                fs = New FileStream(lpFileName, FileMode.Open, FileAccess.Read)
            End If
        Catch ex As FileNotFoundException
            lpReOpenBuf.nErrCode = 2
            Return LZERROR_BADINHANDLE
        Catch ex As DirectoryNotFoundException
            lpReOpenBuf.nErrCode = 3
            Return LZERROR_BADINHANDLE
        Catch ex As Exception
            lpReOpenBuf.nErrCode = 5
            Return LZERROR_BADINHANDLE
        End Try
        lpReOpenBuf.nErrCode = 0
        lpReOpenBuf.szPathName = fs.Name
        SyncLock OpenFiles
            Dim h As Integer = NextHandle
            NextHandle += 1
            OpenFiles(h) = fs
            Return h
        End SyncLock
    End Function

    ''' <summary>Expands (or copies) the source into the destination; returns the bytes written or a negative error.</summary>
    Public Shared Function LZCopy(ByVal hfSource As Integer, ByVal hfDest As Integer) As Integer
        Dim src As FileStream = Nothing, dst As FileStream = Nothing
        If Not OpenFiles.TryGetValue(hfSource, src) Then Return LZERROR_BADINHANDLE
        If Not OpenFiles.TryGetValue(hfDest, dst) Then Return LZERROR_BADOUTHANDLE
        Dim data As Byte()
        Try
            Dim ms As New MemoryStream
            src.CopyTo(ms)
            data = ms.ToArray()
        Catch ex As IOException
            Return LZERROR_READ
        End Try
        If data.Length >= 14 AndAlso data.Take(8).SequenceEqual(Magic) Then
            If data(8) <> AscW("A"c) Then Return LZERROR_READ
            data = Expand(data, 14)
        End If
        Try
            dst.Write(data, 0, data.Length)
            dst.Flush()
        Catch ex As IOException
            Return LZERROR_WRITE
        End Try
        Return data.Length
    End Function

    Public Shared Sub LZClose(ByVal hFile As Integer)
        SyncLock OpenFiles
            Dim fs As FileStream = Nothing
            If OpenFiles.TryGetValue(hFile, fs) Then
                fs.Dispose()
                OpenFiles.Remove(hFile)
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' LZSS as compress.exe writes it: 4096-byte window of spaces, writing from 4096-16; each flag byte,
    ''' low bit first, tells a literal (1) or a two-byte pair (0): position b1 | (b2 And F0h) &lt;&lt; 4, length (b2 And 0Fh) + 3.
    ''' </summary>
    Private Shared Function Expand(ByVal data As Byte(), ByVal start As Integer) As Byte()
        Dim window(4095) As Byte
        For i As Integer = 0 To 4095
            window(i) = 32
        Next
        Dim pos As Integer = 4096 - 16
        Dim out As New MemoryStream(Math.Max(16, CInt(BitConverter.ToUInt32(data, 10) And &H7FFFFFFF)))
        Dim p As Integer = start
        Do While p < data.Length
            Dim flags As Integer = data(p)
            p += 1
            For bit As Integer = 0 To 7
                If p >= data.Length Then Exit For
                If (flags And (1 << bit)) <> 0 Then
                    out.WriteByte(data(p))
                    window(pos) = data(p)
                    pos = (pos + 1) And &HFFF
                    p += 1
                Else
                    If p + 1 >= data.Length Then Exit Do
                    Dim matchPos As Integer = data(p) Or ((data(p + 1) And &HF0) << 4)
                    Dim matchLen As Integer = (data(p + 1) And &HF) + 3
                    p += 2
                    For k As Integer = 0 To matchLen - 1
                        Dim c As Byte = window((matchPos + k) And &HFFF)
                        out.WriteByte(c)
                        window(pos) = c
                        pos = (pos + 1) And &HFFF
                    Next
                End If
            Next
        Loop
        Return out.ToArray()
    End Function
End Class
