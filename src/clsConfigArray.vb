''' <summary>
''' Holds a byte buffer of configuration values that callers can swap whole through FullArray or
''' write four bytes at a time through the default Element property. The constructor seeds bytes 0
''' to 7. Element takes a starting byte offset and a type selector: 0 stores an unsigned 32-bit
''' value's bytes, and 1 stores a float taken from its IEEE 754 hex text.
''' </summary>
Public Class clsConfigArray

    Sub New()

        configArray(0) = 0      'sec
        configArray(1) = 0      'saved (should be set to 0 at start of communication, not saved after a power down)
        configArray(2) = 112    'SP (0x70=112)
        configArray(3) = &H41   'P (0x3FC00000=1.5)
        configArray(4) = 1      'I (0x2D800000=0.0001)
        configArray(5) = 0      '0x00000000=0
        configArray(6) = 0      '0x00000000=0
        configArray(7) = 0      '0x00000000=0

    End Sub

    Public Property FullArray() As Byte()
        Get
            Return configArray
        End Get
        Set(ByVal value As Byte())
            ' Keeps the caller's array reference, so later Element writes change that same array.
            configArray = value
        End Set
    End Property

    Public Default Property Element(ByVal index As Integer, ByVal datatype As String) As Single
        Get
            Select Case datatype
                Case 0
                    Return arrayToUnsigned32(configArray, index)
                Case 1

            End Select
        End Get
        Set(ByVal Value As Single)
            Dim byteArray(3) As Byte
            Dim floatString As String
            Dim i As Integer

            Select Case datatype
                Case 0
                    byteArray = Unsigned32_to_ByteArray(Value)
                    For i = 0 To 3
                        configArray(i + index) = byteArray(i)
                    Next
                Case 1
                    floatString = Single_to_IEEE754(Value)
                    byteArray = SplitStringtoHexBytes(floatString)
                    ReverseByteArray(byteArray, 0)
                    ' Fills offsets index to index+3, so index 4 fills bytes 4 to 7; index must
                    ' leave four bytes in the array.
                    For i = index To index + 3
                        configArray(i) = byteArray(i - index)
                    Next
            End Select
        End Set
    End Property


End Class
