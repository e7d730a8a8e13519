Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports Xunit

Public Class AsyncHasherTests

    <Fact>
    Public Sub HashesAStreamChunkByChunkAndReportsProgressUpTo100()
        ' A buffer of 8 bytes over the 43-byte text gives five full chunks and a 3-byte last
        ' chunk, which is why six progress reports are expected.
        Dim hasher As New AsyncHasher(MD5.Create()) With {.BufferSize = 8}
        Dim progress As New List(Of Integer)
        AddHandler hasher.UpdateProgress, AddressOf progress.Add
        hasher.ComputeHash(New MemoryStream(Encoding.ASCII.GetBytes("The quick brown fox jumps over the lazy dog")))
        Assert.Equal("9E107D9D372BB6826BD81D3542A419D6", hasher.ToString)
        ' Hash holds the raw digest bytes, so its first byte &H9E matches the first two characters
        ' of the hex text.
        Assert.Equal(&H9E, hasher.Hash(0))
        Assert.Equal(6, progress.Count)
        ' Comparing with a sorted copy checks that the reported progress never goes down.
        Assert.Equal(progress.OrderBy(Function(p) p), progress)
        Assert.Equal(100, progress.Last)
    End Sub

    <Fact>
    Public Sub HashesAnEmptyStreamAndReportsItComplete()
        Dim hasher As New AsyncHasher(MD5.Create())
        Dim progress As New List(Of Integer)
        AddHandler hasher.UpdateProgress, AddressOf progress.Add
        hasher.ComputeHash(New MemoryStream())
        Assert.Equal("D41D8CD98F00B204E9800998ECF8427E", hasher.ToString)
        ' No chunk is read from an empty stream, yet exactly one report of 100 is still expected.
        Assert.Equal({100}, progress)
    End Sub

    <Theory>
    <InlineData("MD5", 32)>
    <InlineData("SHA1", 40)>
    <InlineData("SHA256", 64)>
    <InlineData("SHA384", 96)>
    <InlineData("SHA512", 128)>
    Public Sub ValidateStringWantsTheAlgorithmsLength(ByVal algorithm As String, ByVal length As Integer)
        Assert.True(AsyncHasher.ValidateString(New String("F"c, length), algorithm))
        ' Two characters short of twice the digest's byte count is rejected; for MD5, 30
        ' characters fail where 32 pass.
        Assert.False(AsyncHasher.ValidateString(New String("F"c, length - 2), algorithm))
    End Sub

    <Fact>
    Public Sub ValidateStringTrimsAndWantsHexOfEitherCaseAndAnExactName()
        Dim digest = "9E107D9D372BB6826BD81D3542A419D6"
        Assert.True(AsyncHasher.ValidateString(" " & digest & vbCrLf, "MD5"))
        Assert.True(AsyncHasher.ValidateString(digest.ToLower, "MD5"))
        Assert.False(AsyncHasher.ValidateString(digest.Replace("E", "G"), "MD5"))
        ' The algorithm name is matched case-sensitively, so "md5" is refused even for a valid
        ' digest.
        Assert.False(AsyncHasher.ValidateString(digest, "md5"))
    End Sub
End Class
