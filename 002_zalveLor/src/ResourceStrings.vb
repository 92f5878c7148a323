' Serves strings by index from an encrypted, deflate-compressed blob and decodes them lazily. The
' first GetResourceString call runs LoadStrings, which decrypts a copy of PackedKeyWords with
' DecryptionKey, inflates it into CompressedData and reads the offset table. Each string is read
' on its first request, then interned and cached in CachedStrings. DecryptionKey must be set, as
' InitDecryptionKey does, before that first call.
Imports System.IO
Imports System.IO.Compression

Namespace Global
Friend Class ResourceStrings
    Private Const Delta As UInteger = 2654435769UI

    Friend Shared CachedStrings() As String
    Friend Shared CompressedData() As Byte
    Friend Shared StringOffsets() As Integer
    Friend Shared DataBaseOffset As Integer
    Friend Shared DecryptionKey() As UInteger
    Friend Shared PackedKeyWords() As UInteger

    Friend Shared Function GetResourceString(ByVal index As Integer) As String
        If CachedStrings Is Nothing Then
            LoadStrings(index = 1)
        End If
        If index < 0 OrElse index > CachedStrings.Length Then
            Return ""
        End If
        Dim text As String = CachedStrings(index)
        If text IsNot Nothing Then
            Return text
        End If
        Dim offset As Integer = StringOffsets(index)
        ' A string sits at its table offset plus DataBaseOffset, the position just past the offset
        ' table. ReadString reads a 7-bit encoded length prefix and then the UTF-8 text.
        Using stream As New MemoryStream(CompressedData)
            Using reader As New BinaryReader(stream)
                stream.Position = CLng(offset + DataBaseOffset)
                text = reader.ReadString()
            End Using
        End Using
        text = String.Intern(text)
        CachedStrings(index) = text
        Return text
    End Function

    Private Shared Sub LoadStrings(ByVal firstEntry As Boolean)
        If PackedKeyWords Is Nothing Then
            ' Setting an empty cache stops later calls from retrying the load when there is no
            ' packed data.
            CachedStrings = New String() {}
            Return
        End If
        Dim data(PackedKeyWords.Length * 4 - 1) As Byte
        Dim words(PackedKeyWords.Length - 1) As UInteger
        Buffer.BlockCopy(PackedKeyWords, 0, words, 0, words.Length * 4)
        DecryptBlock(words)
        Buffer.BlockCopy(words, 0, data, 0, data.Length)
        Using stream As New MemoryStream(data)
            Using inflater As New DeflateStream(stream, CompressionMode.Decompress)
                ' The inflated stream begins with its own length as a packed integer, and
                ' CompressedData receives the inflated bytes that follow it.
                Dim length As Integer = ReadPackedInt(inflater)
                CompressedData = New Byte(length - 1) {}
                inflater.Read(CompressedData, 0, length)
            End Using
        End Using
        Using stream As New MemoryStream(CompressedData)
            Using New BinaryReader(stream)
                Dim count As Integer = ReadPackedInt(stream)
                CachedStrings = New String(count - 1) {}
                StringOffsets = New Integer(count - 1) {}
                For i As Integer = 0 To count - 1
                    StringOffsets(i) = ReadPackedInt(stream)
                Next
                DataBaseOffset = Convert.ToInt32(stream.Position)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Decrypts the words in place with XXTEA rounds. The round count is 6 + 52 \ n, so 19 for four
    ''' words, and sum steps down by Delta until it reaches zero. The block needs at least one word,
    ''' because the first and last words are read before the loops start.
    ''' </summary>
    Private Shared Sub DecryptBlock(ByVal block() As UInteger)
        Dim key() As UInteger = DecryptionKey
        Dim z, y, sum, e, p, rounds As UInteger
        Dim n As Integer = block.Length
        Dim last As UInteger = CUInt(n - 1)
        z = block(CInt(last))
        y = block(0)
        rounds = CUInt(6 + 52 \ n)
        sum = CUInt((CULng(rounds) * CULng(Delta)) And &HFFFFFFFFUL)
        Do While sum <> 0UI
            e = (sum >> 2) And 3UI
            p = last
            Do While p > 0UI
                z = block(CInt(p - 1UI))
                block(CInt(p)) = SubtractWrap(block(CInt(p)), Mix(z, y, sum, key(CInt((p And 3UI) Xor e))))
                y = block(CInt(p))
                p -= 1UI
            Loop
            z = block(CInt(last))
            block(0) = SubtractWrap(block(0), Mix(z, y, sum, key(CInt((p And 3UI) Xor e))))
            y = block(0)
            sum = SubtractWrap(sum, Delta)
        Loop
    End Sub

    Private Shared Function Mix(ByVal z As UInteger, ByVal y As UInteger, ByVal sum As UInteger, ByVal k As UInteger) As UInteger
        Dim leftPart As UInteger = AddWrap((z >> 5) Xor (y << 2), (y >> 3) Xor (z << 4))
        Dim rightPart As UInteger = AddWrap(sum Xor y, k Xor z)
        Return leftPart Xor rightPart
    End Function

    ''' <summary>
    ''' Adds modulo 2^32 through ULong, because plain UInteger addition throws OverflowException
    ''' when overflow checks are on.
    ''' </summary>
    Private Shared Function AddWrap(ByVal a As UInteger, ByVal b As UInteger) As UInteger
        Return CUInt((CULng(a) + CULng(b)) And &HFFFFFFFFUL)
    End Function

    Private Shared Function SubtractWrap(ByVal a As UInteger, ByVal b As UInteger) As UInteger
        Return CUInt((CULng(a) + &H100000000UL - CULng(b)) And &HFFFFFFFFUL)
    End Function

    ''' <summary>
    ''' Reads a big-endian variable-length integer. A first byte under 128 is the value itself. A
    ''' first byte whose top bits are 10 gives 14 bits over two bytes. Otherwise the result is 29
    ''' bits over four bytes. For example, bytes 81 05 hex make 8105 hex; bit 14 is clear, so the
    ''' result is 105 hex, which is 261. End of stream at the first byte returns -1.
    ''' </summary>
    Private Shared Function ReadPackedInt(ByVal source As Stream) As Integer
        Dim value As Integer = source.ReadByte()
        If value = -1 Then
            Return -1
        End If
        If (value And 128) = 0 Then
            Return value
        End If
        value <<= 8
        value = value Or source.ReadByte()
        If (value And 16384) = 0 Then
            Return value And 16383
        End If
        value <<= 8
        value = value Or source.ReadByte()
        value <<= 8
        value = value Or source.ReadByte()
        Return value And 536870911
    End Function

    Friend Shared Sub InitDecryptionKey()
        Dim a(3) As UInteger
        DecryptionKey = a
        a(0) = 0UI
        a(1) = 0UI
        a(2) = 0UI
        a(3) = 0UI
    End Sub
End Class
End Namespace
