Imports System.Net.Sockets

''' <summary>
''' A checksum XMODEM peer on the test's side of the loopback connection.
''' </summary>
Friend Module XmodemPeer
    ''' <summary>
    ''' The standard XMODEM control bytes.
    ''' </summary>
    Private Const SOH As Byte = 1, EOT As Byte = 4, ACK As Byte = 6, NAK As Byte = &H15, CAN As Byte = &H18

    ''' <summary>
    ''' A read timeout becomes -1, the same as end of stream, so Receive handles silence and a
    ''' closed peer alike.
    ''' </summary>
    Private Function ReadByte(ByVal stream As NetworkStream) As Integer
        Try
            Return stream.ReadByte()
        Catch ex As IOException
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Receives a file: NAK every second until the first block, ten times at most, then ACK each good
    ''' block.
    ''' </summary>
    Public Function Receive(ByVal stream As NetworkStream) As Byte()
        Dim data As New List(Of Byte)
        ' Counts the NAK sent next. After ten NAKs, or once a block has arrived, a timeout falls
        ' through to the unexpected-byte failure.
        Dim naks As Integer = 1
        stream.ReadTimeout = 1000
        stream.WriteByte(NAK)
        Do
            Dim c As Integer = ReadByte(stream)
            If c = -1 AndAlso data.Count = 0 AndAlso naks < 10 Then
                stream.WriteByte(NAK)
                naks += 1
            ElseIf c = EOT Then
                stream.WriteByte(ACK)
                Return data.ToArray()
            ElseIf c = SOH Then
                ' After SOH come 131 bytes: the block number, its complement, 128 data bytes and
                ' the checksum.
                Dim packet(130) As Byte
                For i As Integer = 0 To 130
                    packet(i) = CByte(ReadByte(stream))
                Next
                ' Blocks must arrive in order. After two blocks (256 bytes), the next one must be
                ' numbered 3.
                Assert.Equal(CByte(data.Count \ 128 + 1), packet(0))
                Assert.Equal(255 - packet(0), CInt(packet(1)))
                ' The checksum is the sum of the 128 data bytes, keeping only its low 8 bits.
                Assert.Equal(packet.Skip(2).Take(128).Sum(Function(b) CInt(b)) And &HFF, CInt(packet(130)))
                data.AddRange(packet.Skip(2).Take(128))
                stream.WriteByte(ACK)
            Else
                Throw New Xunit.Sdk.XunitException("unexpected byte " & c)
            End If
        Loop
    End Function

    Public Function Packet(ByVal block As Integer, ByVal data() As Byte, Optional ByVal checksumOffset As Integer = 0, Optional ByVal complement As Integer = -1) As Byte()
        ' Takes the block's 128-byte slice and pads it with 1A. For block 3 of 300 bytes, that is
        ' bytes 256 to 299 (44 bytes) plus 84 pad bytes.
        Dim chunk() As Byte = data.Skip((block - 1) * 128).Take(128).Concat(Enumerable.Repeat(CByte(&H1A), 128)).Take(128).ToArray()
        ' checksumOffset and complement let a test build a bad packet; -1 means the correct
        ' complement, 255 - block.
        If complement = -1 Then complement = 255 - block
        Return {SOH, CByte(block), CByte(complement)}.Concat(chunk).Concat({CByte((chunk.Sum(Function(b) CInt(b)) + checksumOffset) And &HFF)}).ToArray()
    End Function

    ''' <summary>
    ''' Sends a file after the receiver's NAK; the bad packets given go first, each of which must be
    ''' NAKed.
    ''' </summary>
    Public Sub Send(ByVal stream As NetworkStream, ByVal data() As Byte, ParamArray badPackets()() As Byte)
        stream.ReadTimeout = 10000
        Assert.Equal(NAK, ReadByte(stream))
        For Each bad() As Byte In badPackets
            stream.Write(bad, 0, bad.Length)
            Assert.Equal(NAK, ReadByte(stream))
        Next
        ' (data.Length + 127) \ 128 rounds up, so 300 bytes make 3 blocks.
        For block As Integer = 1 To (data.Length + 127) \ 128
            Dim good() As Byte = Packet(block, data)
            stream.Write(good, 0, good.Length)
            Assert.Equal(ACK, ReadByte(stream))
        Next
        stream.WriteByte(EOT)
        Assert.Equal(ACK, ReadByte(stream))
    End Sub
End Module
