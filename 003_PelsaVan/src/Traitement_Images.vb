Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.PowerPacks
Imports System.Text
Imports System.IO
Imports FreeImageAPI
Imports System.Drawing.Imaging
Imports FreeImageAPI.Plugins

Partial Module Traitement_Images
    ''' <summary>
    ''' Returns a PNG image as a stream, built from a source buffer that starts with a 16-byte
    ''' header. The byte at offset 7 picks the branch. Depths 8 and 24 assemble the PNG chunk by
    ''' chunk with GetCRC. Depth 32 wraps the pixels in a BMP header and lets FreeImage convert
    ''' them. Depth 255 passes the embedded bytes to FreeImage as DDS. Any other value returns the
    ''' empty MemoryStream created below.
    ''' </summary>
    Public Function Decode_Image(ByVal source() As Byte) As IO.Stream

        ' Source must hold at least 16 bytes, or BlockCopy throws. The header fields read later
        ' sit at fixed offsets: width at 8, height at 10, palette start at 12 and pixel start at
        ' 14.
        Dim Source_Header(0 To 15) As Byte
        Dim Source_Header_Length As Integer = 16

        'Extract the header(16 bytes)
        Buffer.BlockCopy(source, 0, Source_Header, 0, Source_Header_Length)
        ' GetValue returns a boxed Byte, so Color_Depth is always 0 to 255. This is why 255 can
        ' serve as a case value next to real bit depths.
        Dim Color_Depth As Integer = Source_Header.GetValue(7)
        ' This stream is the return value. It is only replaced or written in a matched branch, so
        ' an unknown depth gives back an empty stream.
        Dim IHDR_Image_PNG As New MemoryStream
        Dim New_Image_BMP As New MemoryStream

        Select Case Color_Depth
#Region "8"
            ' Indexed-colour branch. The output is, in this order: the signature, then the IHDR,
            ' PLTE, tRNS, IDAT and IEND chunks.
            Case 8

                'Length data's
                '0,1,256 - 1 in V7
                '0,2,256 - 2 in V7
                '0,3,256 - 3 in V7
                Dim ByteArray As Integer = 8
                ' PNG colour type 3 means indexed colour. With bit depth 8, each pixel is one byte
                ' that indexes the palette.
                Dim TypePNGBit As Integer = 3
                ' BitConverter reads these fields in machine byte order, which is little-endian on
                ' the usual platforms. As Int16, a width above 32767 would come out negative.
                Dim Pic_Width As Integer = BitConverter.ToInt16(Source_Header, 8)
                Dim Pic_Height As Integer = BitConverter.ToInt16(Source_Header, 10)
                Dim HeaderPalette_Start As Integer = BitConverter.ToInt16(Source_Header, 12)
                Dim Pic_Start As Integer = BitConverter.ToInt16(Source_Header, 14)
                ' The palette occupies the gap between its start and the pixel start, at 4 bytes
                ' per entry. For example, palette start 16 and pixel start 1040 give 1024 bytes,
                ' which is 256 entries.
                Dim bindata_length As Integer = Pic_Start - HeaderPalette_Start
                ' One index byte per pixel, with no row padding assumed in the source.
                Dim zDataBinLength As Integer = Pic_Width * Pic_Height

                'http://www.w3.org/TR/PNG/
                'Magic Word Header
                Dim signature(0 To 7) As Byte '8 bytes
                ' Fixed 8-byte PNG signature that every PNG file must begin with.
                signature(0) = 137
                signature(1) = 80
                signature(2) = 78
                signature(3) = 71
                signature(4) = 13
                signature(5) = 10
                signature(6) = 26
                signature(7) = 10
                'IHDR
                Dim IHDR(0 To 12) As Byte '13 bytes
                ' PNG stores integers big-endian, so the four little-endian bytes from GetBytes
                ' are copied in reverse. For example, width 300 gives {44,1,0,0} from GetBytes,
                ' and IHDR gets 0,0,1,44.
                Dim Pic_Width_byte() As Byte = BitConverter.GetBytes(Pic_Width)
                Buffer.BlockCopy(Pic_Width_byte, 3, IHDR, 0, 1)
                Buffer.BlockCopy(Pic_Width_byte, 2, IHDR, 1, 1)
                Buffer.BlockCopy(Pic_Width_byte, 1, IHDR, 2, 1)
                Buffer.BlockCopy(Pic_Width_byte, 0, IHDR, 3, 1)
                Dim Pic_Height_byte() As Byte = BitConverter.GetBytes(Pic_Height)
                Buffer.BlockCopy(Pic_Height_byte, 3, IHDR, 4, 1)
                Buffer.BlockCopy(Pic_Height_byte, 2, IHDR, 5, 1)
                Buffer.BlockCopy(Pic_Height_byte, 1, IHDR, 6, 1)
                Buffer.BlockCopy(Pic_Height_byte, 0, IHDR, 7, 1)
                ' IHDR byte 8 is the bit depth and byte 9 is the colour type. PNG only allows
                ' certain pairs; 8 with 3 is one of them.
                IHDR(8) = ByteArray 'Bit Depth
                IHDR(9) = TypePNGBit 'Color Type
                ' Zero is the only defined value for compression and filter method. Zero interlace
                ' means rows are stored in plain order, which the row loop below relies on.
                IHDR(10) = 0 'Compression level
                IHDR(11) = 0 'Filter
                IHDR(12) = 0 'Interlace

                'Length data's
                '33,0,33 - 1 in V7 - 12 (IHDR Define) = 21
                '17,0,17
                Dim IHDR_length As Integer = 17
                Dim Data_length As Integer = 25
                Dim Output(0 To Data_length - 1) As Byte
                Dim InflatedPNG(0 To IHDR_length - 1) As Byte

                'Data and Separators
                '0,0,0,1 - chunk length without Length and CRC
                '21 + 4 = 25
                Buffer.BlockCopy(IHDR, 0, InflatedPNG, 8 - 4, IHDR_length - (8 - 4))
                ' The type code must be in place before GetCRC, because a PNG chunk CRC covers the
                ' type and the data, not the length.
                InflatedPNG(0) = 73
                InflatedPNG(1) = 72
                InflatedPNG(2) = 68
                InflatedPNG(3) = 82
                'CRC For IHDR
                Dim IHDR_CRC() As Byte = GetCRC(InflatedPNG)
                Buffer.BlockCopy(InflatedPNG, 0, Output, 8 - 4, InflatedPNG.Length)
                ' 25 - 12 = 13. A chunk length counts only data bytes, not the length, type or CRC
                ' fields. It is written big-endian by the reversed copy.
                Dim IHDR_length_byte() As Byte = BitConverter.GetBytes(Data_length - 12)
                Buffer.BlockCopy(IHDR_length_byte, 3, Output, 0, 1)
                Buffer.BlockCopy(IHDR_length_byte, 2, Output, 1, 1)
                Buffer.BlockCopy(IHDR_length_byte, 1, Output, 2, 1)
                Buffer.BlockCopy(IHDR_length_byte, 0, Output, 3, 1)
                ' The CRC fills the last 4 of the 25 bytes, right after the 17 bytes placed at
                ' offset 4.
                Buffer.BlockCopy(IHDR_CRC, 0, Output, Output.Length - 4, IHDR_CRC.Length)

                'Palette Section
                'This section define the colors in a 8-bit Picture
                'Every 4 bytes and at the end of the palette you need to put 255 0 0 0
                'Specified in Data_length
                '30 for Palette Start + Palette Lenght
                '0,0,2,30 (542)
                '0,0,1,144 (400)
                '30 for Palette Start + Palette Lenght
                '0,0,3,30 (798)
                '0,0,2,174 (686)
                '30 for Palette Start + Palette Lenght
                '0,0,4,30 (1054)
                '0,0,3,204 (972)
                'Color Palette formula:
                'x * 4 = can cover 811 bytes
                '1 byte for color in R
                '1 byte for color in G
                '1 byte for color in B
                '1 byte not represented the palette part
                'Every 1024 representes a file if's 1-2540 and add the file if's more than 2540

                'Note: FreeImage have Color Palette byte!

                Dim Palette_section(0 To bindata_length - 1) As Byte
                Dim Pallete_HeaderLength As Integer = 12
                Dim tRNS_HeaderLength As Integer = 4
                ' "/" is floating division and the result is rounded into Integer. With 1024
                ' palette bytes: tRNS_length is 780 (the full PLTE chunk: length, type, 768 data,
                ' CRC), PLTE_length is 772 (PLTE type plus data), tRNS_TempLength is 268 (the full
                ' tRNS chunk) and PLTE_TempLength is 260 (tRNS type plus data). The names cross
                ' over: each sizes the other chunk's array.
                Dim tRNS_length As Integer = (bindata_length / 4 * 3) + Pallete_HeaderLength
                Dim PLTE_length As Integer = (bindata_length / 4 * 3) + tRNS_HeaderLength
                Dim tRNS_TempLength As Integer = (bindata_length / 4) + Pallete_HeaderLength
                Dim PLTE_TempLength As Integer = (bindata_length / 4) + tRNS_HeaderLength

                ' PLTE and tRNS_temp hold type plus data for CRC input. PLTE_temp and tRNS are the
                ' framed chunks that go into the file.
                Dim PLTE(0 To PLTE_length - 1) As Byte
                Dim tRNS(0 To tRNS_TempLength - 1) As Byte
                Dim PLTE_temp(0 To tRNS_length - 1) As Byte
                Dim tRNS_temp(0 To PLTE_TempLength - 1) As Byte

                ' The raw palette is read from its absolute offset in source, because the header
                ' offsets count from the buffer start in this method.
                Buffer.BlockCopy(source, HeaderPalette_Start, Palette_section, 0, bindata_length)

                Dim PLTE_Head_string() As Byte = {80, 76, 84, 69}
                Buffer.BlockCopy(PLTE_Head_string, 0, PLTE, 0, PLTE_Head_string.Length)
                Dim tRNS_Head_string() As Byte = {116, 82, 78, 83}
                Buffer.BlockCopy(tRNS_Head_string, 0, tRNS_temp, 0, tRNS_Head_string.Length)
                ' With 1024 palette bytes, v runs 0 to 255. Entry v's first three bytes land at 4
                ' + 3v in PLTE and its fourth at 4 + v in tRNS_temp. The 4 skips the type code
                ' already written there.
                For v As Integer = 0 To bindata_length / 4 - 1
                    Buffer.BlockCopy(Palette_section, v * 4, PLTE, 4 + (v * 3), 3)
                    Buffer.BlockCopy(Palette_section, v * 4 + 3, tRNS_temp, 4 + v, 1)
                Next

                'Image pixel area
                'pic_width * pic_height
                'Delete bfType in terms of bmp when showing in editorimage

                Dim BINDATA(0 To zDataBinLength - 1) As Byte
                ' PNG puts one filter-type byte before every row, so the filtered data is one byte
                ' per row longer than the raw indices.
                Dim BINDATA_temp(0 To zDataBinLength + Pic_Height - 1) As Byte

                Buffer.BlockCopy(source, Pic_Start, BINDATA, 0, zDataBinLength)

                ' Row bi starts at bi * (width + 1). For example, with width 4, row 0 has its
                ' filter byte at 0 and data at 1..4, and row 1 has its filter byte at 5 and data
                ' at 6..9.
                For bi As Integer = 0 To Pic_Height - 1
                    ' GetBytes(0) yields four zero bytes and only the first is copied. Filter type
                    ' 0 (None) lets the raw row bytes go through unchanged.
                    Buffer.BlockCopy(BitConverter.GetBytes(0), 0, BINDATA_temp, bi + (bi * Pic_Width), 1)
                    Buffer.BlockCopy(BINDATA, bi * Pic_Width, BINDATA_temp, 1 + bi + (bi * Pic_Width), Pic_Width)
                Next bi

                ' The filtered rows are passed to Zlib_Compress, and its output becomes the IDAT
                ' chunk data.
                Dim PNG_data() As Byte = Zlib_Compress(BINDATA_temp)

                ' The type code is placed in front of the compressed bytes so that this array is
                ' exactly the CRC input for IDAT.
                Dim DeflatedBMP(0 To PNG_data.Length + 3) As Byte
                Buffer.BlockCopy(PNG_data, 0, DeflatedBMP, 4, PNG_data.Length)
                DeflatedBMP(0) = 73
                DeflatedBMP(1) = 68
                DeflatedBMP(2) = 65
                DeflatedBMP(3) = 84

                ' Each CRC is taken over a type-plus-data array, so all three arrays must be
                ' complete before these calls.
                Dim PLTE_CRC() As Byte = GetCRC(PLTE)
                Dim tRNS_CRC() As Byte = GetCRC(tRNS_temp)
                Dim DeflatedBMP_CRC() As Byte = GetCRC(DeflatedBMP)

                ' PLTE_temp layout is a 4-byte length, then PLTE (type plus data), then the CRC in
                ' the last 4 bytes. The length is 780 - 12 = 768 for a 256-entry palette.
                Buffer.BlockCopy(PLTE, 0, PLTE_temp, 4, PLTE.Length)
                Dim PLTE_length_byte() As Byte = BitConverter.GetBytes(tRNS_length - 12)
                Buffer.BlockCopy(PLTE_length_byte, 3, PLTE_temp, 0, 1)
                Buffer.BlockCopy(PLTE_length_byte, 2, PLTE_temp, 1, 1)
                Buffer.BlockCopy(PLTE_length_byte, 1, PLTE_temp, 2, 1)
                Buffer.BlockCopy(PLTE_length_byte, 0, PLTE_temp, 3, 1)
                Buffer.BlockCopy(PLTE_CRC, 0, PLTE_temp, PLTE_temp.Length - 4, PLTE_CRC.Length)

                ' Same framing for tRNS. Its length field is 268 - 12 = 256 for 256 entries, one
                ' alpha byte per palette index.
                Buffer.BlockCopy(tRNS_temp, 0, tRNS, 4, tRNS_temp.Length)
                Dim tRNS_length_byte() As Byte = BitConverter.GetBytes(tRNS_TempLength - 12)
                Buffer.BlockCopy(tRNS_length_byte, 3, tRNS, 0, 1)
                Buffer.BlockCopy(tRNS_length_byte, 2, tRNS, 1, 1)
                Buffer.BlockCopy(tRNS_length_byte, 1, tRNS, 2, 1)
                Buffer.BlockCopy(tRNS_length_byte, 0, tRNS, 3, 1)
                Buffer.BlockCopy(tRNS_CRC, 0, tRNS, tRNS.Length - 4, tRNS_CRC.Length)

                ' 4 length bytes + DeflatedBMP (type plus data) + 4 CRC bytes makes
                ' DeflatedBMP.Length + 8.
                Dim IDAT(0 To DeflatedBMP.Length + 7) As Byte

                Buffer.BlockCopy(DeflatedBMP, 0, IDAT, 4, DeflatedBMP.Length)

                ' The length field uses PNG_data.Length, the data alone, not DeflatedBMP which
                ' also carries the 4-byte type.
                Dim Data_legth_IDAT_byte() As Byte = BitConverter.GetBytes(PNG_data.Length)
                Buffer.BlockCopy(Data_legth_IDAT_byte, 3, IDAT, 0, 1)
                Buffer.BlockCopy(Data_legth_IDAT_byte, 2, IDAT, 1, 1)
                Buffer.BlockCopy(Data_legth_IDAT_byte, 1, IDAT, 2, 1)
                Buffer.BlockCopy(Data_legth_IDAT_byte, 0, IDAT, 3, 1)
                Buffer.BlockCopy(DeflatedBMP_CRC, 0, IDAT, IDAT.Length - 4, DeflatedBMP_CRC.Length)

                ' IEND carries no data, so its chunk is 12 bytes: a zero length, the type and the
                ' CRC of the type alone.
                Dim IEND_length As Integer = 12
                Dim IEND_data_length As Integer = 4
                Dim IEND(0 To IEND_length - 1) As Byte
                Dim IEND_data(0 To IEND_data_length - 1) As Byte

                IEND_data(0) = 73
                IEND_data(1) = 69
                IEND_data(2) = 78
                IEND_data(3) = 68
                Dim IEND_CRC() As Byte = GetCRC(IEND_data)

                Buffer.BlockCopy(IEND_data, 0, IEND, 4, IEND_data.Length)
                ' 12 - 12 = 0. All bytes of zero are zero, so this little-endian copy gives the
                ' same result as the reversed copies used for the other chunks.
                Buffer.BlockCopy(BitConverter.GetBytes(IEND_length - 12), 0, IEND, 0, 4)
                Buffer.BlockCopy(IEND_CRC, 0, IEND, IEND.Length - 4, IEND_CRC.Length)

                ' The chunks are concatenated in a fixed order. PNG requires PLTE and tRNS before
                ' IDAT and IEND last, so the order of the copies below must not change.
                Dim fullPNGlength As Integer = signature.Length + Output.Length + PLTE_temp.Length + tRNS.Length + IDAT.Length + IEND.Length
                Dim fullPNG(0 To fullPNGlength - 1) As Byte
                Buffer.BlockCopy(signature, 0, fullPNG, 0, signature.Length)
                Buffer.BlockCopy(Output, 0, fullPNG, 0 + signature.Length, Output.Length)
                Buffer.BlockCopy(PLTE_temp, 0, fullPNG, 0 + signature.Length + Output.Length, PLTE_temp.Length)
                Buffer.BlockCopy(tRNS, 0, fullPNG, 0 + signature.Length + Output.Length + PLTE_temp.Length, tRNS.Length)
                Buffer.BlockCopy(IDAT, 0, fullPNG, 0 + signature.Length + Output.Length + PLTE_temp.Length + tRNS.Length, IDAT.Length)
                Buffer.BlockCopy(IEND, 0, fullPNG, 0 + signature.Length + Output.Length + PLTE_temp.Length + tRNS.Length + IDAT.Length, IEND.Length)

                ' Wraps the finished bytes in a writable stream positioned at 0, ready to be read
                ' as a PNG.
                IHDR_Image_PNG = New IO.MemoryStream(fullPNG, 0, fullPNG.Length, True)
#End Region

#Region "24"
            ' Truecolour branch. Colour type 2 with depth 8 stores 3 bytes per pixel, and no PLTE
            ' or tRNS chunk is written.
            Case 24

                'Length data's
                '0,1,241 - 1 in V7
                '0,2,241 - 2 in V7
                '0,3,241 - 3 in V7
                Dim ByteArray As Integer = 8
                Dim TypePNGBit As Integer = 2
                Dim Pic_Width As Integer = BitConverter.ToInt16(Source_Header, 8)
                Dim Pic_Height As Integer = BitConverter.ToInt16(Source_Header, 10)
                Dim Pic_Start As Integer = BitConverter.ToInt16(Source_Header, 14)
                ' For example, a 10 x 2 image gives 60 pixel bytes.
                Dim zDataBinLength As Integer = Pic_Width * Pic_Height * 3

                'http://www.w3.org/TR/PNG/
                'Magic Word Header
                Dim signature(0 To 7) As Byte '8 bytes
                signature(0) = 137
                signature(1) = 80
                signature(2) = 78
                signature(3) = 71
                signature(4) = 13
                signature(5) = 10
                signature(6) = 26
                signature(7) = 10
                'IHDR
                Dim IHDR(0 To 12) As Byte '13 bytes
                Dim Pic_Width_byte() As Byte = BitConverter.GetBytes(Pic_Width)
                Buffer.BlockCopy(Pic_Width_byte, 3, IHDR, 0, 1)
                Buffer.BlockCopy(Pic_Width_byte, 2, IHDR, 1, 1)
                Buffer.BlockCopy(Pic_Width_byte, 1, IHDR, 2, 1)
                Buffer.BlockCopy(Pic_Width_byte, 0, IHDR, 3, 1)
                Dim Pic_Height_byte() As Byte = BitConverter.GetBytes(Pic_Height)
                Buffer.BlockCopy(Pic_Height_byte, 3, IHDR, 4, 1)
                Buffer.BlockCopy(Pic_Height_byte, 2, IHDR, 5, 1)
                Buffer.BlockCopy(Pic_Height_byte, 1, IHDR, 6, 1)
                Buffer.BlockCopy(Pic_Height_byte, 0, IHDR, 7, 1)
                IHDR(8) = ByteArray 'Bit Depth
                IHDR(9) = TypePNGBit 'Color Type
                IHDR(10) = 0 'Compression level
                IHDR(11) = 0 'Filter
                IHDR(12) = 0 'Interlace

                'Length data's
                '33,0,33 - 1 in V7 - 12 (IHDR Define) = 21
                '17,0,17
                Dim IHDR_length As Integer = 17
                Dim Data_length As Integer = 25
                Dim Output(0 To Data_length - 1) As Byte
                Dim InflatedPNG(0 To IHDR_length - 1) As Byte

                'Data and Separators
                '0,0,0,1 - chunk length without Length and CRC
                '21 + 4 = 25
                Buffer.BlockCopy(IHDR, 0, InflatedPNG, 8 - 4, IHDR_length - (8 - 4))
                InflatedPNG(0) = 73
                InflatedPNG(1) = 72
                InflatedPNG(2) = 68
                InflatedPNG(3) = 82
                'CRC For IHDR
                Dim IHDR_CRC() As Byte = GetCRC(InflatedPNG)
                Buffer.BlockCopy(InflatedPNG, 0, Output, 8 - 4, InflatedPNG.Length)
                Dim IHDR_length_byte() As Byte = BitConverter.GetBytes(Data_length - 12)
                Buffer.BlockCopy(IHDR_length_byte, 3, Output, 0, 1)
                Buffer.BlockCopy(IHDR_length_byte, 2, Output, 1, 1)
                Buffer.BlockCopy(IHDR_length_byte, 1, Output, 2, 1)
                Buffer.BlockCopy(IHDR_length_byte, 0, Output, 3, 1)
                Buffer.BlockCopy(IHDR_CRC, 0, Output, Output.Length - 4, IHDR_CRC.Length)

                Dim BINDATA(0 To zDataBinLength - 1) As Byte
                ' The upper bound zDataBinLength + Height - 1 gives zDataBinLength + Height
                ' elements: one filter byte per row of 3 * width bytes.
                Dim BINDATA_temp(0 To zDataBinLength + (Pic_Height - 1)) As Byte
                Buffer.BlockCopy(source, Pic_Start, BINDATA, 0, zDataBinLength)

                ' Row bi starts at bi * (3 * width + 1). For example, with width 10, row 1 has its
                ' filter byte at 31 and data at 32..61.
                For bi As Integer = 0 To Pic_Height - 1
                    Buffer.BlockCopy(BitConverter.GetBytes(0), 0, BINDATA_temp, bi + (bi * 3 * Pic_Width), 1)
                    Buffer.BlockCopy(BINDATA, bi * 3 * Pic_Width, BINDATA_temp, 1 + bi + (bi * 3 * Pic_Width), 3 * Pic_Width)
                Next bi

                Dim PNG_data() As Byte = Zlib_Compress(BINDATA_temp)

                Dim DeflatedBMP(0 To PNG_data.Length + 3) As Byte
                Buffer.BlockCopy(PNG_data, 0, DeflatedBMP, 4, PNG_data.Length)
                DeflatedBMP(0) = 73
                DeflatedBMP(1) = 68
                DeflatedBMP(2) = 65
                DeflatedBMP(3) = 84

                Dim DeflatedBMP_CRC() As Byte = GetCRC(DeflatedBMP)

                Dim IDAT(0 To DeflatedBMP.Length + 7) As Byte
                Buffer.BlockCopy(DeflatedBMP, 0, IDAT, 4, DeflatedBMP.Length)
                Dim Data_legth_IDAT_byte() As Byte = BitConverter.GetBytes(PNG_data.Length)
                Buffer.BlockCopy(Data_legth_IDAT_byte, 3, IDAT, 0, 1)
                Buffer.BlockCopy(Data_legth_IDAT_byte, 2, IDAT, 1, 1)
                Buffer.BlockCopy(Data_legth_IDAT_byte, 1, IDAT, 2, 1)
                Buffer.BlockCopy(Data_legth_IDAT_byte, 0, IDAT, 3, 1)
                Buffer.BlockCopy(DeflatedBMP_CRC, 0, IDAT, IDAT.Length - 4, DeflatedBMP_CRC.Length)

                Dim IEND_length As Integer = 12
                Dim IEND_data_length As Integer = 4
                Dim IEND(0 To IEND_length - 1) As Byte
                Dim IEND_data(0 To IEND_data_length - 1) As Byte

                IEND_data(0) = 73
                IEND_data(1) = 69
                IEND_data(2) = 78
                IEND_data(3) = 68
                Dim IEND_CRC() As Byte = GetCRC(IEND_data)

                Buffer.BlockCopy(IEND_data, 0, IEND, 4, IEND_data.Length)
                Buffer.BlockCopy(BitConverter.GetBytes(IEND_length - 12), 0, IEND, 0, 4)
                Buffer.BlockCopy(IEND_CRC, 0, IEND, IEND.Length - 4, IEND_CRC.Length)

                ' Only signature, IHDR, IDAT and IEND are joined here, since truecolour needs no
                ' palette.
                Dim fullPNGlength As Integer = signature.Length + Output.Length + IDAT.Length + IEND.Length
                Dim fullPNG(0 To fullPNGlength - 1) As Byte
                Buffer.BlockCopy(signature, 0, fullPNG, 0, signature.Length)
                Buffer.BlockCopy(Output, 0, fullPNG, 0 + signature.Length, Output.Length)
                Buffer.BlockCopy(IDAT, 0, fullPNG, 0 + signature.Length + Output.Length, IDAT.Length)
                Buffer.BlockCopy(IEND, 0, fullPNG, 0 + signature.Length + Output.Length + IDAT.Length, IEND.Length)

                IHDR_Image_PNG = New IO.MemoryStream(fullPNG, 0, fullPNG.Length, True)
#End Region

#Region "32"
            ' 32-bit branch. srcImageBMPtemp and srcImageBMP are not local to this method, so they
            ' are module state that keeps the built BMP after the call.
            Case 32
                'PNG 32Bits to Show
                'http://support.microsoft.com/kb/319802

                srcImageBMPtemp = source
                ' The buffer is 38 bytes longer than source. Pixels are later written at Pic_Start
                ' + 38. With the usual 16-byte source header, they start at 54, just past the 54
                ' bytes of BMP headers written below.
                ReDim srcImageBMP(0 To srcImageBMPtemp.Length + 37)
                Dim Pic_Width As Integer = BitConverter.ToInt16(Source_Header, 8)
                Dim Pic_Height As Integer = BitConverter.ToInt16(Source_Header, 10)
                Dim Pic_Start As Integer = BitConverter.ToInt16(Source_Header, 14)

                ' 4 bytes per pixel, with no row padding, since 4 * width is always a multiple of
                ' 4.
                Dim Size_of_Image_BIN As Integer = Pic_Width * Pic_Height * 4
                Dim Data(0 To Size_of_Image_BIN - 1) As Byte
                Dim Data2(0 To Size_of_Image_BIN - 1) As Byte

                Buffer.BlockCopy(srcImageBMPtemp, Pic_Start, Data, 0, Size_of_Image_BIN)

                Dim bfType As Byte() = BitConverter.GetBytes(19778)
                ' bfSize matches the length of srcImageBMP (source length + 38), and bfOffBits
                ' points at the pixel copy made below.
                Dim bfSize As Byte() = BitConverter.GetBytes(srcImageBMPtemp.Length + 38)
                Dim bfReserved1 As Byte() = BitConverter.GetBytes(0)
                Dim bfOffBits As Byte() = BitConverter.GetBytes(Pic_Start + 38)
                ' 40 is the size of the BMP info header, so readers take the fields from offset 14
                ' through 53 as that header.
                Dim biSize As Byte() = BitConverter.GetBytes(40)
                Dim biWidth As Byte() = BitConverter.GetBytes(Pic_Width)
                Dim biHeight As Byte() = BitConverter.GetBytes(Pic_Height)
                Dim biPlanes As Byte() = BitConverter.GetBytes(1)
                ' biBitCount is Color_Depth, which is 32 in this branch.
                Dim biBitCount As Byte() = BitConverter.GetBytes(Color_Depth)
                Dim biCompression As Byte() = BitConverter.GetBytes(0)
                Dim biSizeImage As Byte() = BitConverter.GetBytes(Size_of_Image_BIN)
                Dim biXPelsPerMeter As Byte() = BitConverter.GetBytes(3796)
                Dim biYPelsPerMeter As Byte() = BitConverter.GetBytes(3796)
                Dim biClrUsed As Byte() = BitConverter.GetBytes(256)
                Dim biClrImportant As Byte() = BitConverter.GetBytes(256)
                Dim utf As New UTF8Encoding

                ' Fields are written little-endian at fixed offsets 0, 2, 6, 10, 14, 18, 22, 26,
                ' 28, 30, 34, 38, 42, 46 and 50, ending at 54. The 4-byte bfReserved1 copy covers
                ' both reserved words.
                Buffer.BlockCopy(bfType, 0, srcImageBMP, 0, 2)
                Buffer.BlockCopy(bfSize, 0, srcImageBMP, 2, 4)
                Buffer.BlockCopy(bfReserved1, 0, srcImageBMP, 6, 4)
                Buffer.BlockCopy(bfOffBits, 0, srcImageBMP, 10, 4)
                Buffer.BlockCopy(biSize, 0, srcImageBMP, 14, 4)
                Buffer.BlockCopy(biWidth, 0, srcImageBMP, 18, 4)
                Buffer.BlockCopy(biHeight, 0, srcImageBMP, 22, 4)
                Buffer.BlockCopy(biPlanes, 0, srcImageBMP, 26, 2)
                Buffer.BlockCopy(biBitCount, 0, srcImageBMP, 28, 2)
                Buffer.BlockCopy(biCompression, 0, srcImageBMP, 30, 4)
                Buffer.BlockCopy(biSizeImage, 0, srcImageBMP, 34, 4)
                Buffer.BlockCopy(biXPelsPerMeter, 0, srcImageBMP, 38, 4)
                Buffer.BlockCopy(biYPelsPerMeter, 0, srcImageBMP, 42, 4)
                Buffer.BlockCopy(biClrUsed, 0, srcImageBMP, 46, 4)
                Buffer.BlockCopy(biClrImportant, 0, srcImageBMP, 50, 4)

                Dim R1 As Integer
                Dim B1 As Integer
                Dim R2(0 To 1) As Byte
                Dim B2(0 To 1) As Byte
                Dim G2(0 To 1) As Byte

                ' Swaps byte 0 and byte 2 of every 4-byte pixel, so the first and third channels
                ' trade places while bytes 1 and 3 stay. Encode_Image's 32-bit branch applies the
                ' same swap in reverse.
                For i2 = 0 To ((Pic_Width * Pic_Height) - 1)
                    B1 = Data.GetValue(0 + (i2 * 4))
                    R1 = Data.GetValue(2 + (i2 * 4))

                    B2 = BitConverter.GetBytes(B1)
                    R2 = BitConverter.GetBytes(R1)

                    ' Only the lowest byte of each 4-byte GetBytes result is copied back, which
                    ' holds the whole 0 to 255 value.
                    Buffer.BlockCopy(B2, 0, Data, 2 + (i2 * 4), 1)
                    Buffer.BlockCopy(R2, 0, Data, 0 + (i2 * 4), 1)
                Next

                Buffer.BlockCopy(Data, 0, srcImageBMP, Pic_Start + 38, Size_of_Image_BIN)

                Dim fib As New FIBITMAP
                ' The stream is rewound before loading so that FreeImage reads the BMP from its
                ' first byte.
                New_Image_BMP = New MemoryStream(srcImageBMP, 0, srcImageBMP.Length, True)
                New_Image_BMP.Seek(0, SeekOrigin.Begin)

                ' biHeight is positive, which BMP readers treat as bottom-up rows. The vertical
                ' flip puts the first stored row at the top of the image.
                fib = FreeImage.LoadFromStream(New_Image_BMP, FREE_IMAGE_LOAD_FLAGS.DEFAULT, FREE_IMAGE_FORMAT.FIF_BMP)
                FreeImage.FlipVertical(fib)

                ' FreeImage writes the PNG into the returned stream, and Unload then frees the
                ' native bitmap. fib must not be used after that.
                FreeImage.SaveToStream(fib, IHDR_Image_PNG, FREE_IMAGE_FORMAT.FIF_PNG, FREE_IMAGE_SAVE_FLAGS.PNG_Z_DEFAULT_COMPRESSION)
                FreeImage.Unload(fib)
#End Region

#Region "255"
            ' Depth 255 marks embedded DDS data. Bytes 8 to 11 give its length and bytes 14 to 15
            ' its start.
            Case 255

                Dim Pic_Start As Integer = BitConverter.ToUInt16(Source_Header, 14)
                ' The UInt32 is converted to Integer with VB's overflow check, so a length above
                ' Int32.MaxValue throws OverflowException instead of wrapping.
                Dim Data_length As Integer = BitConverter.ToUInt32(Source_Header, 8) 'UInt32 means 4294967295 and Int32 = 2147483647

                Dim srcImageBMPtemp(0 To Data_length - 1) As Byte 'This is the backup
                Buffer.BlockCopy(source, Pic_Start, srcImageBMPtemp, 0, Data_length)

                'This is the work tmp
                Dim srcImageBMP(0 To Data_length - 1) As Byte
                Dim srcImageBMPraw(0 To (Data_length * 5)) As Byte

                Buffer.BlockCopy(source, Pic_Start, srcImageBMP, 0, Data_length)

                Dim fib As New FIBITMAP
                ' Only the Data_length bytes copied from Pic_Start are handed to FreeImage, which
                ' is told they are DDS.
                New_Image_BMP = New MemoryStream(srcImageBMP, 0, srcImageBMP.Length, True)

                fib = FreeImage.LoadFromStream(New_Image_BMP, FREE_IMAGE_LOAD_FLAGS.DEFAULT, FREE_IMAGE_FORMAT.FIF_DDS)
                FreeImage.SaveToStream(fib, IHDR_Image_PNG, FREE_IMAGE_FORMAT.FIF_PNG, FREE_IMAGE_SAVE_FLAGS.PNG_Z_DEFAULT_COMPRESSION)
                FreeImage.Unload(fib)
#End Region

        End Select

        Return IHDR_Image_PNG

    End Function
    ''' <summary>
    ''' Decodes the same header layout as Decode_Image but returns the PNG as a byte array. In the
    ''' 8-bit branch, the IHDR bit depth and colour type come from header bytes 7 and 6 instead of
    ''' fixed values. The 32-bit branch has no statements, so that depth, like any unknown one,
    ''' returns the initial 2-byte zero array.
    ''' </summary>
    Public Function Decode_Image_To_Byte(ByVal source() As Byte) As Byte()

        Dim Source_Header(0 To 15) As Byte
        Dim Source_Header_Length As Integer = 16

        'Extract the header(16 bytes)
        Buffer.BlockCopy(source, 0, Source_Header, 0, Source_Header_Length)
        Dim Color_Depth As Integer = Source_Header.GetValue(7)
        Dim IHDR_Image_PNG As New MemoryStream
        Dim New_Image_BMP As New MemoryStream
        ' Default result for depths that do not set PNG below.
        Dim PNG As Byte() = New Byte(0 To 1) {}

        Select Case Color_Depth
#Region "8"
            Case 8
                ' Header byte 6 supplies the PNG colour type that is written into IHDR byte 9.
                Dim PixelFormatPNG As Integer = Source_Header.GetValue(6)

                'Length data's
                '0,1,256 - 1 in V7
                '0,2,256 - 2 in V7
                '0,3,256 - 3 in V7
                Dim Pic_Width As Integer = BitConverter.ToInt16(Source_Header, 8)
                Dim Pic_Height As Integer = BitConverter.ToInt16(Source_Header, 10)
                Dim HeaderPalette_Start As Integer = BitConverter.ToInt16(Source_Header, 12)
                Dim Pic_Start As Integer = BitConverter.ToInt16(Source_Header, 14)
                Dim bindata_length As Integer = Pic_Start - HeaderPalette_Start
                Dim zDataBinLength As Integer = Pic_Width * Pic_Height

                'http://www.w3.org/TR/PNG/
                'Magic Word Header
                Dim signature(0 To 7) As Byte '8 bytes
                signature(0) = 137
                signature(1) = 80
                signature(2) = 78
                signature(3) = 71
                signature(4) = 13
                signature(5) = 10
                signature(6) = 26
                signature(7) = 10
                'IHDR
                Dim IHDR(0 To 12) As Byte '13 bytes
                Dim Pic_Width_byte() As Byte = BitConverter.GetBytes(Pic_Width)
                Buffer.BlockCopy(Pic_Width_byte, 3, IHDR, 0, 1)
                Buffer.BlockCopy(Pic_Width_byte, 2, IHDR, 1, 1)
                Buffer.BlockCopy(Pic_Width_byte, 1, IHDR, 2, 1)
                Buffer.BlockCopy(Pic_Width_byte, 0, IHDR, 3, 1)
                Dim Pic_Height_byte() As Byte = BitConverter.GetBytes(Pic_Height)
                Buffer.BlockCopy(Pic_Height_byte, 3, IHDR, 4, 1)
                Buffer.BlockCopy(Pic_Height_byte, 2, IHDR, 5, 1)
                Buffer.BlockCopy(Pic_Height_byte, 1, IHDR, 6, 1)
                Buffer.BlockCopy(Pic_Height_byte, 0, IHDR, 7, 1)
                ' Color_Depth is 8 in this branch, the same value Decode_Image writes as a
                ' constant.
                IHDR(8) = Color_Depth 'Bit Depth
                IHDR(9) = PixelFormatPNG 'Color Type
                IHDR(10) = 0 'Compression level
                IHDR(11) = 0 'Filter
                IHDR(12) = 0 'Interlace

                'Length data's
                '33,0,33 - 1 in V7 - 12 (IHDR Define) = 21
                '17,0,17
                Dim IHDR_length As Integer = 17
                Dim Data_length As Integer = 25
                Dim Output(0 To Data_length - 1) As Byte
                Dim InflatedPNG(0 To IHDR_length - 1) As Byte

                'Data and Separators
                '0,0,0,1 - chunk length without Length and CRC
                '21 + 4 = 25
                Buffer.BlockCopy(IHDR, 0, InflatedPNG, 8 - 4, IHDR_length - (8 - 4))
                InflatedPNG(0) = 73
                InflatedPNG(1) = 72
                InflatedPNG(2) = 68
                InflatedPNG(3) = 82
                'CRC For IHDR
                Dim IHDR_CRC() As Byte = GetCRC(InflatedPNG)
                Buffer.BlockCopy(InflatedPNG, 0, Output, 8 - 4, InflatedPNG.Length)
                Dim IHDR_length_byte() As Byte = BitConverter.GetBytes(Data_length - 12)
                Buffer.BlockCopy(IHDR_length_byte, 3, Output, 0, 1)
                Buffer.BlockCopy(IHDR_length_byte, 2, Output, 1, 1)
                Buffer.BlockCopy(IHDR_length_byte, 1, Output, 2, 1)
                Buffer.BlockCopy(IHDR_length_byte, 0, Output, 3, 1)
                Buffer.BlockCopy(IHDR_CRC, 0, Output, Output.Length - 4, IHDR_CRC.Length)

                'Palette Section
                'This section define the colors in a 8-bit Picture
                'Every 4 bytes and at the end of the palette you need to put 255 0 0 0
                'Specified in Data_length
                '30 for Palette Start + Palette Lenght
                '0,0,2,30 (542)
                '0,0,1,144 (400)
                '30 for Palette Start + Palette Lenght
                '0,0,3,30 (798)
                '0,0,2,174 (686)
                '30 for Palette Start + Palette Lenght
                '0,0,4,30 (1054)
                '0,0,3,204 (972)
                'Color Palette formula:
                'x * 4 = can cover 811 bytes
                '1 byte for color in R
                '1 byte for color in G
                '1 byte for color in B
                '1 byte not represented the palette part
                'Every 1024 representes a file if's 1-2540 and add the file if's more than 2540

                'Note: FreeImage have Color Palette byte!

                Dim Palette_section(0 To bindata_length - 1) As Byte
                Dim Pallete_HeaderLength As Integer = 12
                Dim tRNS_HeaderLength As Integer = 4
                Dim tRNS_length As Integer = (bindata_length / 4 * 3) + Pallete_HeaderLength
                Dim PLTE_length As Integer = (bindata_length / 4 * 3) + tRNS_HeaderLength
                Dim tRNS_TempLength As Integer = (bindata_length / 4) + Pallete_HeaderLength
                Dim PLTE_TempLength As Integer = (bindata_length / 4) + tRNS_HeaderLength

                Dim PLTE(0 To PLTE_length - 1) As Byte
                Dim tRNS(0 To tRNS_TempLength - 1) As Byte
                Dim PLTE_temp(0 To tRNS_length - 1) As Byte
                Dim tRNS_temp(0 To PLTE_TempLength - 1) As Byte

                Buffer.BlockCopy(source, HeaderPalette_Start, Palette_section, 0, bindata_length)

                Dim PLTE_Head_string() As Byte = {80, 76, 84, 69}
                Buffer.BlockCopy(PLTE_Head_string, 0, PLTE, 0, PLTE_Head_string.Length)
                Dim tRNS_Head_string() As Byte = {116, 82, 78, 83}
                Buffer.BlockCopy(tRNS_Head_string, 0, tRNS_temp, 0, tRNS_Head_string.Length)
                For v As Integer = 0 To bindata_length / 4 - 1
                    Buffer.BlockCopy(Palette_section, v * 4, PLTE, 4 + (v * 3), 3)
                    Buffer.BlockCopy(Palette_section, v * 4 + 3, tRNS_temp, 4 + v, 1)
                Next

                'Image pixel area
                'pic_width * pic_height
                'Delete bfType in terms of bmp when showing in editorimage

                Dim BINDATA(0 To zDataBinLength - 1) As Byte
                Dim BINDATA_temp(0 To zDataBinLength + Pic_Height - 1) As Byte

                Buffer.BlockCopy(source, Pic_Start, BINDATA, 0, zDataBinLength)

                For bi As Integer = 0 To Pic_Height - 1
                    Buffer.BlockCopy(BitConverter.GetBytes(0), 0, BINDATA_temp, bi + (bi * Pic_Width), 1)
                    Buffer.BlockCopy(BINDATA, bi * Pic_Width, BINDATA_temp, 1 + bi + (bi * Pic_Width), Pic_Width)
                Next bi

                Dim PNG_data() As Byte = Zlib_Compress(BINDATA_temp)

                Dim DeflatedBMP(0 To PNG_data.Length + 3) As Byte
                Buffer.BlockCopy(PNG_data, 0, DeflatedBMP, 4, PNG_data.Length)
                DeflatedBMP(0) = 73
                DeflatedBMP(1) = 68
                DeflatedBMP(2) = 65
                DeflatedBMP(3) = 84

                Dim PLTE_CRC() As Byte = GetCRC(PLTE)
                Dim tRNS_CRC() As Byte = GetCRC(tRNS_temp)
                Dim DeflatedBMP_CRC() As Byte = GetCRC(DeflatedBMP)

                Buffer.BlockCopy(PLTE, 0, PLTE_temp, 4, PLTE.Length)
                Dim PLTE_length_byte() As Byte = BitConverter.GetBytes(tRNS_length - 12)
                Buffer.BlockCopy(PLTE_length_byte, 3, PLTE_temp, 0, 1)
                Buffer.BlockCopy(PLTE_length_byte, 2, PLTE_temp, 1, 1)
                Buffer.BlockCopy(PLTE_length_byte, 1, PLTE_temp, 2, 1)
                Buffer.BlockCopy(PLTE_length_byte, 0, PLTE_temp, 3, 1)
                Buffer.BlockCopy(PLTE_CRC, 0, PLTE_temp, PLTE_temp.Length - 4, PLTE_CRC.Length)

                Buffer.BlockCopy(tRNS_temp, 0, tRNS, 4, tRNS_temp.Length)
                Dim tRNS_length_byte() As Byte = BitConverter.GetBytes(tRNS_TempLength - 12)
                Buffer.BlockCopy(tRNS_length_byte, 3, tRNS, 0, 1)
                Buffer.BlockCopy(tRNS_length_byte, 2, tRNS, 1, 1)
                Buffer.BlockCopy(tRNS_length_byte, 1, tRNS, 2, 1)
                Buffer.BlockCopy(tRNS_length_byte, 0, tRNS, 3, 1)
                Buffer.BlockCopy(tRNS_CRC, 0, tRNS, tRNS.Length - 4, tRNS_CRC.Length)

                Dim IDAT(0 To DeflatedBMP.Length + 7) As Byte

                Buffer.BlockCopy(DeflatedBMP, 0, IDAT, 4, DeflatedBMP.Length)

                Dim Data_legth_IDAT_byte() As Byte = BitConverter.GetBytes(PNG_data.Length)
                Buffer.BlockCopy(Data_legth_IDAT_byte, 3, IDAT, 0, 1)
                Buffer.BlockCopy(Data_legth_IDAT_byte, 2, IDAT, 1, 1)
                Buffer.BlockCopy(Data_legth_IDAT_byte, 1, IDAT, 2, 1)
                Buffer.BlockCopy(Data_legth_IDAT_byte, 0, IDAT, 3, 1)
                Buffer.BlockCopy(DeflatedBMP_CRC, 0, IDAT, IDAT.Length - 4, DeflatedBMP_CRC.Length)

                Dim IEND_length As Integer = 12
                Dim IEND_data_length As Integer = 4
                Dim IEND(0 To IEND_length - 1) As Byte
                Dim IEND_data(0 To IEND_data_length - 1) As Byte

                IEND_data(0) = 73
                IEND_data(1) = 69
                IEND_data(2) = 78
                IEND_data(3) = 68
                Dim IEND_CRC() As Byte = GetCRC(IEND_data)

                Buffer.BlockCopy(IEND_data, 0, IEND, 4, IEND_data.Length)
                Buffer.BlockCopy(BitConverter.GetBytes(IEND_length - 12), 0, IEND, 0, 4)
                Buffer.BlockCopy(IEND_CRC, 0, IEND, IEND.Length - 4, IEND_CRC.Length)

                Dim fullPNGlength As Integer = signature.Length + Output.Length + PLTE_temp.Length + tRNS.Length + IDAT.Length + IEND.Length
                ' PNG is resized to exactly the sum of the chunk sizes before the chunks are
                ' copied in at running offsets.
                ReDim PNG(0 To fullPNGlength - 1)

                Buffer.BlockCopy(signature, 0, PNG, 0, signature.Length)
                Buffer.BlockCopy(Output, 0, PNG, 0 + signature.Length, Output.Length)
                Buffer.BlockCopy(PLTE_temp, 0, PNG, 0 + signature.Length + Output.Length, PLTE_temp.Length)
                Buffer.BlockCopy(tRNS, 0, PNG, 0 + signature.Length + Output.Length + PLTE_temp.Length, tRNS.Length)
                Buffer.BlockCopy(IDAT, 0, PNG, 0 + signature.Length + Output.Length + PLTE_temp.Length + tRNS.Length, IDAT.Length)
                Buffer.BlockCopy(IEND, 0, PNG, 0 + signature.Length + Output.Length + PLTE_temp.Length + tRNS.Length + IDAT.Length, IEND.Length)
#End Region

#Region "32"
            ' Left without statements, so a 32-bit source gets back the 2-byte array set at the
            ' start.
            Case 32

#End Region

#Region "255"
            Case 255

                Dim Pic_Start As Integer = BitConverter.ToUInt16(Source_Header, 14)
                Dim Data_length As Integer = BitConverter.ToUInt32(Source_Header, 8) 'UInt32 means 4294967295 and Int32 = 2147483647

                Dim srcImageBMPtemp(0 To Data_length - 1) As Byte 'This is the backup
                Buffer.BlockCopy(source, Pic_Start, srcImageBMPtemp, 0, Data_length)

                'This is the work tmp
                Dim srcImageBMP(0 To Data_length - 1) As Byte
                ' PNG's final value in this branch comes from the stream conversion after
                ' FreeImage writes the PNG.
                ReDim PNG(0 To (Data_length * 5))

                Buffer.BlockCopy(source, Pic_Start, srcImageBMP, 0, Data_length)

                Dim fib As New FIBITMAP
                New_Image_BMP = New MemoryStream(srcImageBMP, 0, srcImageBMP.Length, True)

                fib = FreeImage.LoadFromStream(New_Image_BMP, FREE_IMAGE_LOAD_FLAGS.DEFAULT, FREE_IMAGE_FORMAT.FIF_DDS)
                FreeImage.SaveToStream(fib, IHDR_Image_PNG, FREE_IMAGE_FORMAT.FIF_PNG, FREE_IMAGE_SAVE_FLAGS.PNG_Z_DEFAULT_COMPRESSION)
                FreeImage.Unload(fib)

                ' GetStreamAsByteArray turns the PNG that FreeImage wrote into the returned array.
                PNG = GetStreamAsByteArray(IHDR_Image_PNG)
#End Region

        End Select

        Return PNG

    End Function
    ''' <summary>
    ''' Copies from the stream's current position to its end, so bytes before the position are not
    ''' included.
    ''' </summary>
    Public Function ReadFully(ByVal input As System.IO.Stream) As Byte()
        Using ms As New System.IO.MemoryStream
            input.CopyTo(ms)
            Return ms.ToArray
        End Using
    End Function
    ''' <summary>
    ''' For a MemoryStream, ToArray returns the whole contents no matter where Position is. Any
    ''' other stream is read only from its current position through ReadFully.
    ''' </summary>
    Public Function StreamToByteArray(ByVal stream As System.IO.Stream) As Byte()
        If TypeOf stream Is System.IO.MemoryStream Then
            Return DirectCast(stream, System.IO.MemoryStream).ToArray()
        Else
            Return ReadFully(stream)
        End If
    End Function
    ''' <summary>
    ''' Opens an image file with FreeImage and checks it against the header at the start of source.
    ''' It must be PNG, have the header's colour depth and match the header's width and height. On
    ''' the first failed check it shows a message and returns Nothing; otherwise it returns the
    ''' image re-saved as PNG into a new stream.
    ''' </summary>
    Public Function Test_Image_PNG(ByVal source() As Byte, ByVal filename As String) As IO.Stream
        Dim Stream_Source As IO.Stream = New MemoryStream

        Dim New_Bitmap As FreeImageBitmap
        ' The header is read at offset 0 here, unlike Encode_Image, which expects it 32 bytes in.
        Dim Source_Header_Length As Integer = 0
        Dim Format As FREE_IMAGE_FORMAT

        Dim Color_Depth As Integer = source.GetValue(Source_Header_Length + 7)
        Dim Pic_Width As Integer = BitConverter.ToInt16(source, Source_Header_Length + 8)
        Dim Pic_Height As Integer = BitConverter.ToInt16(source, Source_Header_Length + 10)

        ' Loading happens before the Try, so if FromFile throws there is no bitmap for the Finally
        ' to dispose.
        New_Bitmap = FreeImageBitmap.FromFile(filename)
        ' Finally disposes the bitmap on every exit, including each early Return Nothing.
        Try
        Dim Height As Integer = New_Bitmap.Height
        Dim Width As Integer = New_Bitmap.Width
        Dim ColorDepth As Integer = New_Bitmap.ColorDepth
        Format = New_Bitmap.ImageFormat

        'Confirming the image extension
        If Not Format = FREE_IMAGE_FORMAT.FIF_PNG Then
            MessageBox.Show("Image must be a valid PNG file.", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End If

        'Confirming the color bits
        If Not ColorDepth = Color_Depth Then
            MessageBox.Show("Image must be " & Color_Depth & " bits for Color Depth", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End If

        ' Both dimensions must match exactly. The empty Then branch lets only the mismatch case
        ' show the message.
        If Height = Pic_Height And Width = Pic_Width Then
        Else
            MessageBox.Show("Image have different size from original.", "PEES Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return Nothing
        End If

        New_Bitmap.Save(Stream_Source, FREE_IMAGE_FORMAT.FIF_PNG, FREE_IMAGE_SAVE_FLAGS.DEFAULT)

        Return Stream_Source
        Finally
            New_Bitmap.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Writes an edited image back into source, whose header starts 32 bytes in, and returns that
    ''' same array changed in place. For depth 8 it rewrites the palette and the pixel indices. For
    ''' depth 32 it rewrites the pixels. Depths 24 and 255 leave source unchanged.
    ''' </summary>
    Public Function Encode_Image(ByVal source() As Byte, ByVal New_Stream As IO.Stream, ByVal New_Image As FreeImageAPI.FreeImageBitmap) As Byte()
        'Confirms the pixel depth of the pic
        Dim Source_Header_Length As Integer = 32 'PES Start
        ' The depth byte sits at offset 7 of the header, which here begins at offset 32.
        Dim Color_Depth As Integer = source.GetValue(Source_Header_Length + 7)
        Dim New_Image_Copy1 As New MemoryStream
        Select Case Color_Depth
#Region "8"
            Case 8

                Dim pic_width As Integer = BitConverter.ToInt16(source, Source_Header_Length + 8)
                Dim pic_height As Integer = BitConverter.ToInt16(source, Source_Header_Length + 10)
                ' The stored offsets count from the header start, so 32 is added to make them
                ' absolute. For example, a stored palette offset of 16 gives 48.
                Dim HeaderPalette_Start As Integer = BitConverter.ToInt16(source, Source_Header_Length + 12) + Source_Header_Length
                Dim PallletOffset As Integer = BitConverter.ToInt16(source, Source_Header_Length + 14) + Source_Header_Length
                Dim bindata_length As Integer = PallletOffset - HeaderPalette_Start
                Dim zDataBinLength As Integer = pic_width * pic_height

                'Note: FreeImage have Color Palette byte!

                Dim paletteFreeImage As Byte() = New_Image.Palette.ToByteArray()                'Extract the palette from New_Image
                Dim transparencyTable As Array = New_Image.TransparencyTable
                'Rewriting the palette from the source that came from the manipulation

                Dim BR3(0 To 1) As Byte
                Dim BR2(0 To 1) As Byte
                Dim alpha3(0 To 1) As Byte
                For i2 = 0 To paletteFreeImage.Length \ 4 - 1
                    'Get the color from the paletteFreeImage
                    Dim B2 As Integer = paletteFreeImage.GetValue(0 + (i2 * 4))
                    Dim R2 As Integer = paletteFreeImage.GetValue(2 + (i2 * 4))
                    ' Alpha for index i2 comes from the transparency table when it has an entry
                    ' there. Otherwise it is 255, which is fully opaque.
                    Dim alpha_value As Integer = If(transparencyTable IsNot Nothing AndAlso i2 < transparencyTable.Length, transparencyTable(i2), 255)
                    BR3 = BitConverter.GetBytes(B2)
                    BR2 = BitConverter.GetBytes(R2)
                    alpha3 = BitConverter.GetBytes(alpha_value)
                    Buffer.BlockCopy(BR3, 0, paletteFreeImage, 2 + (i2 * 4), 1)
                    Buffer.BlockCopy(BR2, 0, paletteFreeImage, 0 + (i2 * 4), 1)
                    Buffer.BlockCopy(alpha3, 0, paletteFreeImage, 3 + (i2 * 4), 1)

                Next

                'Write the new palette in the origina file for save the new image later
                Buffer.BlockCopy(paletteFreeImage, 0, source, HeaderPalette_Start, paletteFreeImage.Length)


                ' Rotate180FlipX amounts to a vertical flip. After saving as bottom-up BMP, the
                ' rows come out top row first, the order the source pixel area uses.
                New_Image.RotateFlip(RotateFlipType.Rotate180FlipX)
                New_Image.Save(New_Image_Copy1, FREE_IMAGE_FORMAT.FIF_BMP, FREE_IMAGE_SAVE_FLAGS.DEFAULT)
                Dim DataBin_to_write As Byte() = StreamToByteArray(New_Image_Copy1)
                ' Offset 10 of a BMP is the file offset of its pixel data.
                Dim Palette_HeaderLength_inNewStreamImage As Integer = BitConverter.ToInt16(DataBin_to_write, 10)
                ' BMP rows are padded to a multiple of 4 bytes. At one byte per pixel, the stride
                ' is the width rounded up: 30 becomes 32, 32 stays 32.
                Dim Row_Stride As Integer = (pic_width + 3) And Not 3
                For row As Integer = 0 To pic_height - 1
                    ' Each row copies only width bytes, dropping the BMP padding, so the source
                    ' receives tightly packed rows starting at its pixel offset.
                    Buffer.BlockCopy(DataBin_to_write, Palette_HeaderLength_inNewStreamImage + row * Row_Stride, source, PallletOffset + row * pic_width, pic_width)
                Next

#End Region

#Region "24"
            Case 24

#End Region

#Region "32"
            ' Same flip and BMP save as the 8-bit branch. The BMP's own width, height and pixel
            ' offset are read from offsets 18, 22 and 10. At 4 bytes per pixel, its rows need no
            ' padding.
            Case 32
                Dim pic_width As Integer = BitConverter.ToInt16(source, Source_Header_Length + 8)
                Dim pic_height As Integer = BitConverter.ToInt16(source, Source_Header_Length + 10)
                Dim Pic_Start As Integer = BitConverter.ToInt16(source, Source_Header_Length + 14) + Source_Header_Length

                ' Computed from the source header and used as the copy length into source. The
                ' BMP-derived count below governs the channel swap.
                Dim Size_of_Image_BIN As Integer = pic_width * pic_height * 4

                New_Image.RotateFlip(RotateFlipType.Rotate180FlipX)
                New_Image.Save(New_Image_Copy1, FREE_IMAGE_FORMAT.FIF_BMP, FREE_IMAGE_SAVE_FLAGS.DEFAULT)
                Dim Data_from_new_save_stream As Byte() = StreamToByteArray(New_Image_Copy1)

                Dim pic_width_DataStream As Integer = BitConverter.ToInt16(Data_from_new_save_stream, 18)
                Dim pic_height_DataStream As Integer = BitConverter.ToInt16(Data_from_new_save_stream, 22)
                Dim Pic_Start_DataStream As Integer = BitConverter.ToInt16(Data_from_new_save_stream, 10)
                Dim Size_of_Image_BIN_DataStream As Integer = pic_width_DataStream * pic_height_DataStream * 4

                Dim Data As Byte()
                ReDim Data(0 To Size_of_Image_BIN_DataStream - 1) 'This is the actual image

                Buffer.BlockCopy(Data_from_new_save_stream, Pic_Start_DataStream, Data, 0, Size_of_Image_BIN_DataStream)

                Dim R1 As Integer
                Dim B1 As Integer
                Dim R2(0 To 1) As Byte
                Dim B2(0 To 1) As Byte
                Dim G2(0 To 1) As Byte

                ' Swaps byte 0 and byte 2 of each pixel, undoing the swap that Decode_Image
                ' applies before display.
                For i2 = 0 To pic_width_DataStream * pic_height_DataStream - 1
                    R1 = Data.GetValue(0 + (i2 * 4))
                    B1 = Data.GetValue(2 + (i2 * 4))
                    R2 = BitConverter.GetBytes(R1)
                    B2 = BitConverter.GetBytes(B1)
                    Buffer.BlockCopy(R2, 0, Data, 2 + (i2 * 4), 1)
                    Buffer.BlockCopy(B2, 0, Data, 0 + (i2 * 4), 1)
                Next

                ' The swapped pixels go back into the BMP buffer at the pixel offset, and are
                ' copied from there into source below.
                Buffer.BlockCopy(Data, 0, Data_from_new_save_stream, Pic_Start_DataStream, Size_of_Image_BIN_DataStream)

                ' Rereads the pixel offset from offset 10, the same value as Pic_Start_DataStream.
                Dim ByteArray_Pixel As Integer = BitConverter.ToInt16(Data_from_new_save_stream, 10)
                Buffer.BlockCopy(Data_from_new_save_stream, ByteArray_Pixel, source, Pic_Start, Size_of_Image_BIN)

            ' No statements, so a 255 source is returned unchanged.
            Case 255

#End Region

        End Select

        ' The returned array is the caller's source, so the caller sees the edits even without
        ' using the return value.
        Return source

    End Function
    ''' <summary>
    ''' Creates a new bitmap of the given size and draws the image with its top-left corner at
    ''' Location. Parts that fall outside the canvas are clipped.
    ''' </summary>
    Private Function SetPictureAtPoint(ByVal FinalImageSize As Size, ByVal Image As Image, ByVal Location As Point) As Image
        Dim ReturnImage As Image
        ReturnImage = New Bitmap(FinalImageSize.Width, FinalImageSize.Height)
        Dim G As Graphics
        G = Graphics.FromImage(ReturnImage)
        G.DrawImage(Image, Location)
        G.Dispose()
        Return ReturnImage
    End Function
    ''' <summary>
    ''' The canvas is sized to reach exactly the image's far edge. For example, a 100 x 50 image at
    ''' (10, 20) gives a 110 x 70 bitmap.
    ''' </summary>
    Private Function SetPictureAtPoint(ByVal Image As Image, ByVal Location As Point) As Image
        Dim ReturnImage As Image
        ReturnImage = New Bitmap(Location.X + Image.Width, Location.Y + Image.Height)
        Dim G As Graphics
        G = Graphics.FromImage(ReturnImage)
        G.DrawImage(Image, Location)
        G.Dispose()
        Return ReturnImage
    End Function

    ''' <summary>
    ''' CRC of a PNG chunk (its type and data, as the callers pass them), in the big-endian byte
    ''' order PNG stores it after the chunk.
    ''' </summary>
    Public Function GetCRC(ByVal Chunk_Data As Byte()) As Byte()
        ' GetCRC32 reads the chunk bytes through a MemoryStream. Its result is parsed as
        ' hexadecimal text, since base 16 is passed.
        Dim CRC As UInteger = Convert.ToUInt32(GetCRC32(New MemoryStream(Chunk_Data)), 16)
        Dim CRC_Bytes() As Byte = BitConverter.GetBytes(CRC)
        ' GetBytes gives little-endian order on the usual platforms, and reversing gives the
        ' big-endian order PNG needs. For example, CRC 0x12345678 becomes bytes 12, 34, 56, 78 in
        ' hex.
        Array.Reverse(CRC_Bytes)
        Return CRC_Bytes
    End Function

End Module
