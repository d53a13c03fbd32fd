''' <summary>
''' Views a buffer as 32 one-byte values, NPl1 to NPl32, where NPl n is the byte at offset n - 1.
''' For example, NPl17 is at &amp;H10 = 16. NPl32 is usable only once the buffer holds at least 32
''' bytes. With the default empty array, every property throws until data is assigned.
''' </summary>
Public Class Numbers14
    ''' <summary>
    ''' This field is shared by every NPl accessor, and it is public, so a caller can replace it
    ''' directly instead of going through TeamByte. Either way, each accessor acts on whatever array
    ''' is stored here at the moment of the call. Assigning Nothing makes the accessors throw a
    ''' NullReferenceException instead of an index error. Bytes past offset 31 are kept in the array
    ''' but never read or written by this class.
    ''' </summary>
    Public NumberData() As Byte = {}

    ''' <summary>
    ''' Write-only; read the values back through NumberData or the NPl properties.
    ''' </summary>
    Public WriteOnly Property TeamByte As Byte()
        Set(value As Byte())
            ' Keeps the caller's array itself, not a copy, so the setters below edit that array in
            ' place.
            NumberData = value
        End Set
    End Property

    ''' <summary>
    ''' Each getter and setter pair works on one fixed slot. A value written through NPl1 is read
    ''' back unchanged by NPl1 and by NumberData(0), and no property touches another property's
    ''' byte. The properties can therefore be used in any order once the buffer is assigned.
    ''' </summary>
    Public Property NPl1 As Integer
        Get
            ' The local only holds the widened byte until it is returned. It does no other work.
            Dim b As Integer
            ' The byte widens to Integer, so the getter always returns 0 to 255.
            b = NumberData(&H0)
            ' Because the result is an Integer, callers can combine values without Byte overflow.
            ' For example, NPl1 = 200 plus NPl2 = 100 gives 300, where adding the two bytes as
            ' Byte would fail.
            Return b
        End Get
        Set(value As Integer)
            ' The Integer narrows back to Byte, so only 0 to 255 can be stored. Any other value,
            ' including a negative one, is outside the Byte range and the conversion fails.
            NumberData(&H0) = value
        End Set
    End Property

    ''' <summary>
    ''' Each following property moves one byte further: NPl2 at 1, NPl3 at 2, up to NPl32 at
    ''' &amp;H1F = 31.
    ''' </summary>
    Public Property NPl2 As Integer
        Get
            Dim b As Integer
            ' For example, if NumberData(1) holds 200, NPl2 returns 200, not -56, because Byte is
            ' unsigned.
            b = NumberData(&H1)
            Return b
        End Get
        Set(value As Integer)
            ' Writing 255 here stores the byte 255. Writing 256 fails and leaves NumberData(1) as
            ' it was, because the conversion happens before the store.
            NumberData(&H1) = value
        End Set
    End Property

    Public Property NPl3 As Integer
        Get
            Dim b As Integer
            b = NumberData(&H2)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H2) = value
        End Set
    End Property

    Public Property NPl4 As Integer
        Get
            Dim b As Integer
            b = NumberData(&H3)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H3) = value
        End Set
    End Property

    Public Property NPl5 As Integer
        Get
            Dim b As Integer
            b = NumberData(&H4)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H4) = value
        End Set
    End Property

    Public Property NPl6 As Integer
        Get
            Dim b As Integer
            b = NumberData(&H5)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H5) = value
        End Set
    End Property

    Public Property NPl7 As Integer
        Get
            Dim b As Integer
            b = NumberData(&H6)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H6) = value
        End Set
    End Property

    Public Property NPl8 As Integer
        Get
            Dim b As Integer
            b = NumberData(&H7)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H7) = value
        End Set
    End Property

    Public Property NPl9 As Integer
        Get
            Dim b As Integer
            b = NumberData(&H8)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H8) = value
        End Set
    End Property

    Public Property NPl10 As Integer
        Get
            Dim b As Integer
            ' NPl10 sits at &H9 = 9, not at &H10. &H10 = 16 belongs to NPl17, so reading these hex
            ' literals as decimal would shift the mapping.
            b = NumberData(&H9)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H9) = value
        End Set
    End Property

    Public Property NPl11 As Integer
        Get
            Dim b As Integer
            ' &HA is 10, so NPl11 reads the eleventh byte. In every property here the hex offset
            ' is one less than the number in the name.
            b = NumberData(&HA)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&HA) = value
        End Set
    End Property

    Public Property NPl12 As Integer
        Get
            Dim b As Integer
            b = NumberData(&HB)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&HB) = value
        End Set
    End Property

    Public Property NPl13 As Integer
        Get
            Dim b As Integer
            b = NumberData(&HC)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&HC) = value
        End Set
    End Property

    Public Property NPl14 As Integer
        Get
            Dim b As Integer
            b = NumberData(&HD)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&HD) = value
        End Set
    End Property

    Public Property NPl15 As Integer
        Get
            Dim b As Integer
            b = NumberData(&HE)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&HE) = value
        End Set
    End Property

    Public Property NPl16 As Integer
        Get
            Dim b As Integer
            ' &HF = 15 is the last offset of the first 16 bytes. A 16-byte buffer supports NPl1
            ' through NPl16 and nothing further.
            b = NumberData(&HF)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&HF) = value
        End Set
    End Property

    Public Property NPl17 As Integer
        Get
            Dim b As Integer
            b = NumberData(&H10)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H10) = value
        End Set
    End Property

    Public Property NPl18 As Integer
        Get
            Dim b As Integer
            b = NumberData(&H11)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H11) = value
        End Set
    End Property

    Public Property NPl19 As Integer
        Get
            Dim b As Integer
            b = NumberData(&H12)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H12) = value
        End Set
    End Property

    Public Property NPl20 As Integer
        Get
            Dim b As Integer
            b = NumberData(&H13)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H13) = value
        End Set
    End Property

    Public Property NPl21 As Integer
        Get
            Dim b As Integer
            ' No length check is made per property. With a 20-byte buffer, NPl1 to NPl20 work, but
            ' reading NPl21 at &H14 = 20 throws IndexOutOfRangeException because the highest valid
            ' index is 19.
            b = NumberData(&H14)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H14) = value
        End Set
    End Property

    Public Property NPl22 As Integer
        Get
            Dim b As Integer
            b = NumberData(&H15)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H15) = value
        End Set
    End Property

    Public Property NPl23 As Integer
        Get
            Dim b As Integer
            b = NumberData(&H16)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H16) = value
        End Set
    End Property

    Public Property NPl24 As Integer
        Get
            Dim b As Integer
            b = NumberData(&H17)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H17) = value
        End Set
    End Property

    Public Property NPl25 As Integer
        Get
            Dim b As Integer
            b = NumberData(&H18)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H18) = value
        End Set
    End Property

    Public Property NPl26 As Integer
        Get
            Dim b As Integer
            b = NumberData(&H19)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H19) = value
        End Set
    End Property

    Public Property NPl27 As Integer
        Get
            Dim b As Integer
            ' &H1A = 26, so NPl27 needs a buffer of at least 27 bytes.
            b = NumberData(&H1A)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H1A) = value
        End Set
    End Property

    Public Property NPl28 As Integer
        Get
            Dim b As Integer
            b = NumberData(&H1B)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H1B) = value
        End Set
    End Property

    Public Property NPl29 As Integer
        Get
            Dim b As Integer
            b = NumberData(&H1C)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H1C) = value
        End Set
    End Property

    Public Property NPl30 As Integer
        Get
            Dim b As Integer
            b = NumberData(&H1D)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H1D) = value
        End Set
    End Property

    Public Property NPl31 As Integer
        Get
            Dim b As Integer
            ' &H1E = 30 is the second-to-last slot. A 31-byte buffer supports every property
            ' except NPl32.
            b = NumberData(&H1E)
            Return b
        End Get
        Set(value As Integer)
            NumberData(&H1E) = value
        End Set
    End Property

    ''' <summary>
    ''' Last value, byte &amp;H1F = 31; a buffer shorter than 32 bytes makes both accessors throw.
    ''' </summary>
    Public Property NPl32 As Integer
        Get
            Dim b As Integer
            b = NumberData(&H1F)
            Return b
        End Get
        Set(value As Integer)
            ' As in every setter, a failed conversion throws before the array is touched. When
            ' several properties are set in turn and one fails, the bytes written before it stay
            ' changed, because nothing rolls them back.
            NumberData(&H1F) = value
        End Set
    End Property

End Class
