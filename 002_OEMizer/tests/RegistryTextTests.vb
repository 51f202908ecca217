''' <summary>The rules that Module1's registry text rests on.</summary>
Public Class RegistryTextTests
    <Fact>
    Public Sub StringToHexWritesUtf16BytesWithCommasBetween()
        ' StringToHex writes each character as its two UTF-16 bytes, low byte first, with commas
        ' between all bytes. "A" gives 41,00 and a line feed gives 0A,00. An empty string gives an
        ' empty string, not a lone comma.
        Assert.Equal("", Module1.StringToHex(""))
        Assert.Equal("41,00", Module1.StringToHex("A"))
        Assert.Equal("41,00,0A,00", Module1.StringToHex("A" & vbLf))
        Assert.Equal("41,00,42,00,43,00", Module1.StringToHex("ABC"))
    End Sub

    <Fact>
    Public Sub HexToStringReadsOneByteAPiece()
        ' HexToString turns each comma-separated byte into one character. So "41,42" is two
        ' characters, and it never pairs bytes up into UTF-16 units.
        Assert.Equal("AB", Module1.HexToString("41,42"))
    End Sub

    <Fact>
    Public Sub FillHexPadsToTheFieldWidthAndNeverCuts()
        ' For OwnerMax, fillHex pads with ",00" up to 215 characters. That is 72 bytes, since 72 ×
        ' 3 − 1 = 215, which is the same 72-byte field the owner blob test reads at offsets 0 and
        ' 72.
        Dim padded As String = Module1.fillHex("41,00", Module1.OwnerMax)
        Assert.Equal(215, padded.Length)
        Assert.StartsWith("41,00,00,00", padded)
        ' Empty input still produces the full-width field of zero bytes, starting "00,00".
        Dim empty As String = Module1.fillHex("", Module1.OwnerMax)
        Assert.Equal(215, empty.Length)
        Assert.StartsWith("00,00", empty)
        ' 80 bytes is wider than the 72-byte field, so fillHex returns the text unchanged instead
        ' of cutting it.
        Dim longer As String = String.Join(",", Enumerable.Repeat("41", 80))
        Assert.Equal(longer, Module1.fillHex(longer, Module1.OwnerMax))
    End Sub

    <Fact>
    Public Sub SplitHexBreaksTheFirstLineAndEachLaterChunkWithAContinuation()
        ' The continuation is a backslash, CRLF and six spaces. HexBytes in SectionRuleTests
        ' strips exactly this when joining lines.
        Dim cont As String = "\" & vbCrLf & "      "
        ' Arguments 2 and 3 mean the first line holds 2 bytes and each later line holds 3.
        ' "01,02,03" breaks after 02, and the trailing comma stays on the broken line.
        Assert.Equal("01,02," & cont & "03", Module1.splitHex("01,02,03", 2, 3))
        Assert.Equal("01,02," & cont & "03,04,05," & cont & "06,07", Module1.splitHex("01,02,03,04,05,06,07", 2, 3))
        ' The last chunk is shorter than a line: the error path appends it whole.
        Assert.Equal("01,02," & cont & "03,04,05," & cont & "06,07,08", Module1.splitHex("01,02,03,04,05,06,07,08", 2, 3))
    End Sub

    <Fact>
    Public Sub FillDwordPadsToEightDigitsWithoutConverting()
        ' fillDword only left-pads the text with zeros to eight characters. "10" stays ten in hex,
        ' and text longer than eight characters is kept whole.
        Assert.Equal("0000003C", Module1.fillDword("3C"))
        Assert.Equal("00000010", Module1.fillDword("10"))
        Assert.Equal("123456789", Module1.fillDword("123456789"))
    End Sub

    <Fact>
    Public Sub WriteRegOpensAKeyAndWriteEntryFormatsEachType()
        ' writeReg starts with a blank line, then the key, then the entry from writeEntry. Given a
        ' comment, it puts ";Note" and a ;==== rule before the key.
        Assert.Equal(vbCrLf & "[HKEY_A]" & vbCrLf & "  ""N""=dword:00000001" & vbCrLf, Module1.writeReg("[HKEY_A]", "N", "00000001", "dword:"))
        Assert.Equal(vbCrLf & ";Note" & vbCrLf & ";=============================================================" & vbCrLf & "[HKEY_A]" & vbCrLf & "  ""N""=""v""" & vbCrLf, Module1.writeReg("[HKEY_A]", "N", "v", "", "Note"))
        ' An empty type writes a quoted string value, and inner quotes are escaped with a
        ' backslash.
        Assert.Equal("  ""N""=""say \""hi\""""" & vbCrLf, Module1.writeEntry("N", "say ""hi""", ""))
        ' Name "@" with type "(Default)" is written bare, as the key's default value.
        Assert.Equal("  @=""Start""" & vbCrLf, Module1.writeEntry("@", "Start", "(Default)"))
        ' Any other type, such as hex:, is written as the prefix followed by the raw value,
        ' unquoted.
        Assert.Equal("  ""N""=hex:01,02" & vbCrLf, Module1.writeEntry("N", "01,02", "hex:"))
    End Sub

    <Fact>
    Public Sub CleanRegAndCleanProvxmlNeutraliseHeadersAndWrappers()
        ' cleanReg comments out both registry file headers with ';', so pasted text can sit inside
        ' a larger file. cleanProvxml drops the wap-provisioningdoc wrapper and keeps only its
        ' inner characteristics.
        Assert.Equal(";REGEDIT4" & vbCrLf & "[K]", Module1.cleanReg("REGEDIT4" & vbCrLf & "[K]"))
        Assert.Equal(";Windows Registry Editor Version 5.00", Module1.cleanReg("Windows Registry Editor Version 5.00"))
        Assert.Equal("<characteristic/>", Module1.cleanProvxml("<wap-provisioningdoc><characteristic/></wap-provisioningdoc>"))
    End Sub

    <Fact>
    Public Sub Bin2HexAndBin2DecConvertBinaryText()
        ' bin2hex gives "0" for empty or all-zero input. Otherwise leading zeros are dropped,
        ' digits are lowercase and a leading minus sign is kept.
        Assert.Equal("0", Module1.bin2hex(""))
        Assert.Equal("0", Module1.bin2hex("0000"))
        Assert.Equal("5", Module1.bin2hex("101"))
        Assert.Equal("1f", Module1.bin2hex("00011111"))
        Assert.Equal("-a", Module1.bin2hex("-1010"))
        ' bin2dec gives the decimal value as text and keeps the sign: 1101 gives 13.
        Assert.Equal("0", Module1.bin2dec("000"))
        Assert.Equal("13", Module1.bin2dec("1101"))
        Assert.Equal("-5", Module1.bin2dec("-101"))
    End Sub
End Class
