Option Strict On
Imports System.Security.Cryptography
Imports System.IO

''' <summary>
''' Hashes a stream chunk by chunk with the HashAlgorithm passed in, raising UpdateProgress after
''' every chunk.
''' </summary>
Public Class AsyncHasher
    Protected _SelectedAlgorithm As HashAlgorithm
    ''' <summary>
    ''' Stays Nothing until ComputeHash finishes, so Hash and ToString need a completed run first.
    ''' </summary>
    Protected _HashByte() As Byte = Nothing
    'The larger the buffer the quicker the calculation
    'However the larger the buffer, the higher the amount of memory that will be required
    'So choose wisely
    Protected _BufferSize As Integer = 4096
    Public Event UpdateProgress As ProgressHandler

    'A variable to hold out List of Chars
    Private Shared ReadOnly ListOfHexChars As List(Of Char) = New List(Of Char) From {"A"c, "B"c, "C"c, "D"c, "E"c, "F"c, "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, "6"c, "7"c, "8"c, "9"c}
    'Returns True if our string contains only characters  that are Hex
    'False if otherwise
    Private Shared Function ContainsOnlyHEX(ByVal Hash As String) As Boolean
        For Each Chara As Char In Hash
            ' Lowercase checksum text passes too, as many tools print it that way.
            If ListOfHexChars.Contains(Char.ToUpperInvariant(Chara)) = False Then
                Return False
            End If
        Next
        Return True
    End Function

    Public Sub New(ByVal Algorithm As HashAlgorithm)
        _SelectedAlgorithm = Algorithm
    End Sub

    Public Sub ComputeHash(ByVal SourceStream As Stream)
        ' Initialize variables needed to process the file.
        Dim FileBuffer As Integer = _BufferSize
        Dim FileData(FileBuffer - 1) As Byte
        ' One chunk is always read ahead, so the last chunk with data can go to
        ' TransformFinalBlock. An empty stream still finalises once with zero bytes.
        Dim BytesRead As Integer = SourceStream.Read(FileData, 0, FileData.Length)
        ' The stream must support Length.
        Dim FileSize As Long = SourceStream.Length
        Dim TotalBytesRead As Long = BytesRead
        Dim LoadedFileData() As Byte
        Dim LastByteRead As Integer

        Do
            LastByteRead = BytesRead
            LoadedFileData = FileData
            FileData = New Byte(FileBuffer - 1) {}

            BytesRead = SourceStream.Read(FileData, 0, FileData.Length)

            TotalBytesRead = TotalBytesRead + BytesRead

            If BytesRead = 0 Then
                _SelectedAlgorithm.TransformFinalBlock(LoadedFileData, 0, LastByteRead)
            Else
                _SelectedAlgorithm.TransformBlock(LoadedFileData, 0, LastByteRead, LoadedFileData, 0)
            End If

            If FileSize > 0 Then
                ' Division gives a Double before rounding: 4096 of 10000 bytes reports 41.
                RaiseEvent UpdateProgress(CInt(TotalBytesRead * 100 / FileSize))
            Else
                ' An empty source has no size to divide by, so it reports complete.
                RaiseEvent UpdateProgress(100)
            End If

        Loop Until BytesRead = 0


        ' Hash is only filled after TransformFinalBlock.
        _HashByte = _SelectedAlgorithm.Hash
    End Sub

    Public Property BufferSize() As Integer
        Get
            Return _BufferSize
        End Get
        Set(ByVal BufferSizeValue As Integer)
            ' Read once at the start of ComputeHash, so a change during a run takes effect on the
            ' next call.
            _BufferSize = BufferSizeValue
        End Set
    End Property

    'Our Hash Rerturned as a byte ay
    Public ReadOnly Property Hash() As Byte()
        Get
            Return _HashByte
        End Get
    End Property

    Public Overrides Function ToString() As String 'Returns our hex, since a Byte isn't really usable/readable.
        Dim ReturnValue As String = ""

        For Each Entry As Byte In Hash
            ReturnValue += Entry.ToString("X2") ' Hex format.
        Next

        Return ReturnValue
    End Function

    ' This function takes a Hash Value as input and determines if it is the correct length
    ' to actually be a certain hash type
    Public Shared Function ValidateString(ByVal Hash As String, ByVal Algorithm As String) As Boolean
        Dim ReturnValue As Boolean

        ' Surrounding whitespace from pasted text is ignored.
        Hash = Hash.Trim

        ' Algorithm names must match exactly, case included. Each length is two hex digits per
        ' digest byte, e.g. MD5 is 16 bytes, so 32.
        Select Case Algorithm
            Case "MD5"
                ReturnValue = (ContainsOnlyHEX(Hash) And Hash.Length = 32)
            Case "SHA1"
                ReturnValue = (ContainsOnlyHEX(Hash) And Hash.Length = 40)
            Case "SHA256"
                ReturnValue = (ContainsOnlyHEX(Hash) And Hash.Length = 64)
            Case "SHA384"
                ReturnValue = (ContainsOnlyHEX(Hash) And Hash.Length = 96)
            Case "SHA512"
                ReturnValue = (ContainsOnlyHEX(Hash) And Hash.Length = 128)
            Case Else
                ReturnValue = False
        End Select

        Return ReturnValue
    End Function

    Public Delegate Sub ProgressHandler(ByVal Progress As Integer)
End Class
