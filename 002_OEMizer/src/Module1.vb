' Builds a device customization package from the settings on Form1. The package holds registry
' text in the .reg style, a provisioning XML document, an init-file list, a Config.txt,
' option.xml, an empty .dsm and a batch file that runs a build tool. compileRGU drives the build:
' it calls one rgu* generator per navigation page in a fixed order, and each generator checks its
' navPanel item, reads Form1 controls and composes lines through writeReg and writeEntry. A
' writeEntry line belongs to whatever key line was emitted before it, so the call order inside a
' generator decides which key each value lands under. OEM_Guid, OEM_FOLDER and RGU are module
' state shared by every file a run writes. saveSettings and parseIni store and restore the form's
' control values in OEMizer.ini in the working directory.
Imports System.IO
Imports System.Globalization
Imports CabLib
Imports System.Xml
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Text.RegularExpressions
Imports System.Text
Imports System.Reflection

Module Module1
    ''' <summary>
    ''' Registry text collected by compileRGU from the generators in order. compileRGU clears it at
    ''' the start of each build.
    ''' </summary>
    Public RGU As String = ""
    'Deals with creating the RGU files
    Public Const PROVXML_START As String = "<wap-provisioningdoc>"
    Public Const PROVXML_END As String = "</wap-provisioningdoc>"
    ''' <summary>
    ''' These are widths, in characters of hex text, that fillHex pads each Owner field to before
    ''' the fields are joined. Each typed character takes up to six characters (xx,00,), so these
    ''' widths set how much ,00 padding a short value receives. A longer value is not truncated.
    ''' </summary>
    Public Const OwnerMax As Integer = 216
    Public Const AddressMax As Integer = 1116
    Public Const phoneMax As Integer = 150
    Public Const emailMax As Integer = 221
    Public Const companymax As Integer = 216
    Public Const WorkNetwork As String = "{18AD9FBD-F716-ACB6-FD8A-1965DB95B814}"
    Public Const Internet As String = "{436EF144-B4FB-4863-A041-8F905A62C572}"
    ''' <summary>
    ''' These are dword texts for the Mute entry written by rguSounds, and they combine as sums: 6 =
    ''' 4 + 2, 3 = 2 + 1 and 7 = 4 + 2 + 1. Elsewhere eventOn and programOn are reused only for
    ''' their values 4 and 2, and allmute serves as the general dword zero.
    ''' </summary>
    Public Const eventOn As String = "00000004"
    Public Const programAndNotifyOn As String = "00000003"
    Public Const eventAndProgramOn As String = "00000006"
    Public Const AllOn As String = "00000007"
    Public Const programOn As String = "00000002"
    Public Const allmute As String = "00000000"
    ''' <summary>
    ''' rguSounds chooses among these values for the Screen and Key entries, depending on whether
    ''' the matching combo box reads Off, Soft or Loud.
    ''' </summary>
    Public Const keyOnLoud As String = "00010002"
    Public Const keyOnSoft As String = "0000001"
    Public Const keyMute As String = "00010000"

    ''' <summary>
    ''' Folder holding the running executable. It is read once, when the module is initialized.
    ''' </summary>
    Public appDir As String = Path.GetDirectoryName(Application.ExecutablePath)

    ''' <summary>
    ''' The fixed First Boot blocks are composed once, when the module is first used. rguCalibration
    ''' only appends them when their check boxes are set. Each block begins with a blank line and a
    ''' comment heading from writeReg.
    ''' </summary>
    Public skipWelcome As String = writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Welcome]", "Disable", "FFFFFFFF", "dword:", "Skip Welcome Screen")

    ''' <summary>
    ''' This block holds two keys. The calibration string is written as a quoted string value (empty
    ''' type) and Group as a dword. A separator line from addComment with no argument then closes
    ''' the block.
    ''' </summary>
    Public calibrateStylus As String = writeReg("[HKEY_LOCAL_MACHINE\HARDWARE\DEVICEMAP\TOUCH]", "CalibrationData", "1978,2016 3428,3108 3405,931 543,982 545,3119", "", "Stylus Calibration") + writeReg("[HKEY_LOCAL_MACHINE\ControlPanel\Stylus]", "Group", "00000001", "dword:") + addComment() + vbCrLf
    Public disableAutoRun As String = writeReg("[HKEY_LOCAL_MACHINE\COMM]", "AutoRunFlag", "00000001", "dword:", "Disable AutoRun")


    'Takes in a unicode string and returns a cleaned up vbstring of hex
    Public Function HexToString(ByVal HexToStr As String) As String
        Dim Temp As String
        Dim RetStr As String = ""
        Dim pos As Long

        ' Reads two hex digits at positions 1, 4, 7 and so on, skipping the comma after each pair,
        ' and turns each pair into one character with Chr. Example: 41,62 gives AB. parseIni
        ' passes single pairs taken from a comma split, so there each call yields one character.
        ' An empty or non-hex pair makes Val return 0.
        For pos = 1 To Len(HexToStr) Step 3
            Temp = Chr(CInt(Val("&H" & Mid(HexToStr, pos, 2))))
            RetStr = RetStr & Temp
        Next pos
        HexToString = RetStr
    End Function

    'Takes in  a vbstring and returns a cleaned up unicode hex  string
    Public Function StringToHex(ByVal StrToHex As String) As String
        Dim Temp As String
        Dim RetStr As String = ""
        Dim Val As Long

        ' Each character becomes its Asc code as upper-case hex digits, followed by a ,00 byte,
        ' which gives the two-byte layout used for hex: string data. Example: Ab gives
        ' 41,00,62,00. An empty string skips the loop and returns empty.
        For Val = 1 To StrToHex.Length
            Temp = Hex(Asc(Mid(StrToHex, Val, 1)))
            'Add leading zero to hex numbers if needed
            If Temp.Length = 1 Then
                Temp = "0" & Temp
            End If
            ' The three branches differ only in the separator. The first character starts the
            ' string, middle characters append with a trailing comma, and the last one ends
            ' without it. A one-character string takes the third branch, because there Val = 1 and
            ' Val = Length both hold.
            If Val = 1 And Val <> StrToHex.Length Then
                RetStr = Temp & ",00,"
            ElseIf Val <> 1 And Val <> StrToHex.Length Then
                RetStr = RetStr & Temp & ",00,"
            ElseIf Val = StrToHex.Length Then
                RetStr = RetStr & Temp & ",00"
            End If
        Next Val
        StringToHex = RetStr
    End Function
    ''' <summary>
    ''' Wraps a long comma-separated hex value into continuation lines for the registry file. The
    ''' first line takes whereToSplit pairs and later lines take wheretosplit2 pairs, each pair
    ''' counted as three characters (xx,). Every line except the last ends in a backslash, a line
    ''' break and six spaces of indent. rguOwner passes 23 and 25, so the first line holds 69
    ''' characters and each later one 75.
    ''' </summary>
    Public Function splitHex(ByVal inString As String, ByVal whereToSplit As Integer, ByVal wheretosplit2 As Integer) As String
        Dim outstring, Val, outstring2 As String
        outstring = inString.Substring(0, whereToSplit * 3) + "\" + vbCrLf + "      "
        outstring2 = outstring
        Dim i As Integer
        Val = ""
        inString = inString.Substring(whereToSplit * 3)
        ' The loop continues while more than whereToSplit * 3 characters remain. Whatever is left
        ' after it, including the final pair with no trailing comma, is appended as the last line.
        ' i is never assigned, so the Substring at the label takes the whole remainder.
        While (inString.Length > whereToSplit * 3)
            Val = inString.Substring(0, wheretosplit2 * 3) + "\" + vbCrLf + "      "
            inString = inString.Substring(wheretosplit2 * 3)
            outstring2 = outstring2 + Val
            On Error GoTo loopstart
        End While
loopstart:
        outstring2 = outstring2 + inString.Substring(i, inString.Length - i)
        splitHex = outstring2
        Exit Function

    End Function
    ''' <summary>
    ''' Pads a hex string on the right with ,00 pairs until its length is at least maxChars - 3,
    ''' giving each Owner field a fixed width. Example: 41,00 (5 characters) with maxChars 14 gains
    ''' two pairs and becomes 41,00,00,00 (11 characters). Input that is already long enough is
    ''' returned unchanged, with no truncation. The padding is counted before an empty input is
    ''' turned into 00.
    ''' </summary>
    Public Function fillHex(ByVal inString As String, ByVal maxChars As Integer) As String
        Dim Temp As String = ""
        While Temp.Length + inString.Length < maxChars - 3
            Temp = Temp + ",00"
        End While

        If inString = "" Then
            inString = "00" 'Needed for strings that have no data 
        End If
        Temp = inString + Temp

        fillHex = Temp
    End Function

    ''' <summary>
    ''' Left-pads with zeros to eight characters, the width of a dword value in the registry text.
    ''' Example: Hex(60) gives 3C, which becomes 0000003C. Longer input comes back unchanged, and no
    ''' base conversion happens here, so the text is used exactly as passed.
    ''' </summary>
    Public Function fillDword(ByVal instring As String) As String
        While instring.Length < 8
            instring = "0" & instring
        End While
        fillDword = instring
    End Function
    ''' <summary>
    ''' Section markers for the registry file. With a title it returns one comment line that names
    ''' the section. Without one it returns a closing rule followed by a blank line. Every rgu*
    ''' generator except rguFiles places its output between the two forms.
    ''' </summary>
    Public Function addHeaderComment(Optional ByVal inString As String = "") As String
        If inString = "" Then
            addHeaderComment = ";>>>>>-------------------------------<<<<<" & vbCrLf & vbCrLf
        Else
            addHeaderComment = ";<<<<<----- " + inString + " ----->>>>>" + vbCrLf

        End If
    End Function

    ''' <summary>
    ''' Comment lines start with a semicolon so that the registry parser ignores them. With text,
    ''' the function returns the text line and an underline of equals signs. Without text it returns
    ''' a single dashed separator, which is used to close blocks such as the stylus calibration.
    ''' </summary>
    Public Function addComment(Optional ByVal inString As String = "") As String
        If inString = "" Then
            addComment = ";--------------------------------------------" + vbCrLf
        Else
            addComment = ";" & inString & vbCrLf & ";=============================================================" & vbCrLf
        End If
    End Function

    ''' <summary>
    ''' Starts a new key: a blank line, an optional comment heading, the bracketed key line as
    ''' given, then one entry from writeEntry. writeEntry calls appended after it fall under this
    ''' same key until the next key line is written. regKey must already include the square
    ''' brackets, and an empty regComment adds no heading.
    ''' </summary>
    Public Function writeReg(ByVal regKey As String, ByVal regEntry As String, ByVal regValue As String, ByVal regType As String, Optional ByVal regComment As String = "") As String


        If regComment <> "" Then
            writeReg = vbCrLf + addComment(regComment) + regKey & vbCrLf & writeEntry(regEntry, regValue, regType)
        Else
            writeReg = vbCrLf + regKey & vbCrLf & writeEntry(regEntry, regValue, regType)
        End If
    End Function

    ''' <summary>
    ''' Formats one value line, indented two spaces. An empty regtype means a string value, so the
    ''' value is quoted. (Default) also quotes the value but leaves the name bare, and callers pass
    ''' @ with it to set a key's default value. Any other regtype, such as dword: or hex:, is placed
    ''' before an unquoted value, for example "AutoPick"=dword:00000001. Double quotes in the value
    ''' are escaped but backslashes are not, so callers double backslashes first.
    ''' </summary>
    Public Function writeEntry(ByVal regEntry As String, ByVal regvalue As String, ByVal regtype As String) As String
        Dim tempstring As String = ""


        If regtype = "" Or regtype = "(Default)" Then
            tempstring = """"
        End If
        If regtype = "(Default)" Then
            writeEntry = "  " + regEntry + "=" + tempstring + regvalue.Replace("""", "\""") + tempstring + vbCrLf
        Else
            writeEntry = "  """ + regEntry + """=" + regtype + tempstring + regvalue.Replace("""", "\""") + tempstring + vbCrLf
        End If

    End Function

    ''' <summary>
    ''' Makes a new random GUID. When useFFF is checked, its first eight hex digits are overwritten
    ''' with ffffffff and the rest, from the first hyphen on, is kept; for example, 1a2b3c4d-...
    ''' becomes ffffffff-.... If reading the check box throws, the ffffffff form is used. It runs
    ''' once, at module initialization, to set OEM_Guid.
    ''' </summary>
    Public Function GenerateGUID() As String
        Dim tempstring As String = System.Guid.NewGuid.ToString
        Try
            If Form1.useFFF.Checked Then
                GenerateGUID = "ffffffff" + tempstring.Substring(8)
            Else
                GenerateGUID = tempstring
            End If

        Catch
            GenerateGUID = "ffffffff" + tempstring.Substring(8)
        End Try
    End Function

    ''' <summary>
    ''' Holds one GUID for the whole program run. The .rgu and .dsm file names, option.xml and the
    ''' status line all use it, and every build in the same session reuses it.
    ''' </summary>
    Public OEM_Guid As String = GenerateGUID()
    ''' <summary>
    ''' Prefix placed directly before projectFolder in every output path, with no separator added,
    ''' so a non-empty value needs its own trailing backslash. An empty value makes the paths
    ''' relative to the working directory.
    ''' </summary>
    Public OEM_FOLDER As String = ""

    ''' <summary>
    ''' Converts a binary digit string to lower-case hex and keeps a leading minus sign. It drops
    ''' leading zeros, left-pads to a multiple of four bits and maps each four-bit group through
    ''' bin2dec into alpha. Example: 101101 is padded to 00101101, whose groups 0010 and 1101 give 2
    ''' and 13, so the result is 2d.
    ''' </summary>
    Function bin2hex(ByVal num As String) As String


        Dim alpha() As String = {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9", _
           "a", "b", "c", "d", "e", "f"}
        Dim neg As Boolean
        Dim result, quartet As String

        result = ""
        quartet = ""

        'remove negative sign if present
        If Left(num, 1) = "-" Then
            neg = True
            num = Right(num, Len(num) - 1)
        Else
            neg = False
        End If

        'remove leading zeros
        Do While Left(num, 1) = "0"
            num = Right(num, Len(num) - 1)
        Loop

        'If blank then we know the result is zero
        If Len(num) = 0 Then
            ' Assigning the number 0 to the String result gives the text 0. This covers both empty
            ' input and input made only of zeros.
            bin2hex = 0
            Exit Function
        End If

        'Add zeros until number of bits is a factor of 4
        While Len(num) Mod 4 <> 0
            num = "0" & num
        End While

        'Loop through each quartet of bits calling bin2dec to
        'convert it to a decimal digit which is used as index
        'to determine alpha value.
        While Len(num) >= 4
            'still at least 1 quartet of bits to convert
            quartet = Left(num, 4)
            ' bin2dec returns a String, and implicit conversion turns it into the index 0 to 15
            ' into alpha.
            result = result & alpha(bin2dec(quartet))
            num = Right(num, Len(num) - 4)
        End While

        'add negative sign if original value was negative
        If neg Then
            result = "-" & result
        End If

        bin2hex = result

    End Function
    ''' <summary>
    ''' Converts a binary digit string to a decimal number and keeps a leading minus sign. Example:
    ''' for 1101 the leading 1 gives 2 ^ 3 = 8, and the loop over the remaining 101 then adds 1 and
    ''' 4, for a total of 13. Input that is empty or all zeros returns 0 before the loop runs.
    ''' </summary>
    Public Function bin2dec(ByVal bin As String) As String
        Dim dec As Long = 0
        Dim neg As Boolean
        Dim multiplier As Long = 1
        Dim temp As String
        temp = ""
        'Remove negative sign if present
        If Left(bin, 1) = "-" Then
            neg = True
            bin = Right(bin, Len(bin) - 1)
        Else
            neg = False
        End If

        'remove leading zeros so we can use len function
        'to determine number of bits
        temp = bin
        Do While Left(temp, 1) = "0"
            temp = Right(temp, Len(temp) - 1)
        Loop

        'short circuit most significant non-zero digit
        'because it's always 1: its value is 2 to the number of bits after it
        If Len(temp) <> 0 Then
            temp = Right(temp, Len(temp) - 1)
            dec = 2 ^ Len(temp)
        Else
            'read should return 0 since number is starting
            'with a string of leading zeros.
            bin2dec = 0
            Exit Function
        End If


        'Loop through remaining bits from
        'least to most significant
        Do While Len(temp) > 0
            If Right(temp, 1) = "1" Then
                dec = dec + multiplier
            End If
            'move to next more significant bit
            temp = Left(temp, Len(temp) - 1)
            multiplier = 2 * multiplier
        Loop

        'Put negative sign back if original number was negative
        If neg Then
            ' dec is a Long, so the concatenated text, such as -13, is converted back into the
            ' number -13.
            dec = "-" & dec
        End If

        bin2dec = dec
    End Function


    ''' <summary>
    ''' Builds the First Boot section when navPanel item 1 is checked. It appends the three fixed
    ''' blocks made at module load, each gated by its check box, and then an optional time zone.
    ''' </summary>
    Public Function rguCalibration() As String
        Dim tempstring As String = ""

        'First Boot
        If Form1.navPanel.Items(1).Checked Then
            ' writeToStatus pumps window messages, so this line shows up before the slower work
            ' that follows.
            writeToStatus("Adding FirstBoot->Calibrations Settings To The RGU...")
            If Form1.setSkipWelcome.Checked Then
                tempstring = tempstring + skipWelcome + vbCrLf
            End If
            If Form1.setPreCalStylus.Checked Then
                tempstring = tempstring + calibrateStylus + vbCrLf
            End If
            If Form1.setSkipAutorun.Checked Then
                tempstring = tempstring + disableAutoRun + vbCrLf
            End If
            Dim zoneText As String = ""
            ' Each case writes the Clock key with its own GMT_OFFSET and AppInfo bytes. The
            ' AppInfo string carries its own backslash continuation and line break, so it spans
            ' two lines in the file. TZIndex reuses eventOn only for its value 00000004, and
            ' AppState and HomeDST are identical in every case. Text that matches no case writes
            ' nothing here.
            Select Case Form1.setTZone.Text
                Case "Do Not Set"
                Case ""
                Case "(GMT-03:30) Newfoundland Standard Time"
                    ' readResource supplies further registry text for the zone. That text is
                    ' appended only after the Select, so it follows the Clock entries.
                    zoneText = Form1.readResource("nst.txt")
                    tempstring = tempstring + writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Clock]", "GMT_OFFSET", "000000D2", "dword:")
                    tempstring = tempstring + writeEntry("AppInfo", "01,00,00,00,80,01,00,00,3C,00,00,00,00,00,00,00,01,00,00,00,3A,01,00,\" + vbCrLf + "00,69,00,00,00,00,00,00,00,00,00,00,00", "hex:")
                    tempstring = tempstring + writeEntry("AppState", "11", "hex:")
                    tempstring = tempstring + writeEntry("TZIndex", eventOn, "dword:")
                    tempstring = tempstring + writeEntry("HomeDST", "00000001", "dword:")
                Case "(GMT-04:00) Atlantic Standard Time"
                    zoneText = Form1.readResource("ast.txt")
                    tempstring = tempstring + writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Clock]", "GMT_OFFSET", "000000F0", "dword:")
                    tempstring = tempstring + writeEntry("AppInfo", "01,00,00,00,80,01,00,00,32,00,00,00,00,00,00,00,01,00,00,00,3A,01,00,\" + vbCrLf + "00,69,00,00,00,00,00,00,00,00,00,00,00", "hex:")
                    tempstring = tempstring + writeEntry("AppState", "11", "hex:")
                    tempstring = tempstring + writeEntry("TZIndex", eventOn, "dword:")
                    tempstring = tempstring + writeEntry("HomeDST", "00000001", "dword:")
                Case "(GMT-05:00) Eastern Standard Time"
                    zoneText = Form1.readResource("est.txt")
                    tempstring = tempstring + writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Clock]", "GMT_OFFSET", "0000012C", "dword:")
                    tempstring = tempstring + writeEntry("AppInfo", "01,00,00,00,80,01,00,00,23,00,00,00,00,00,00,00,01,00,00,00,3A,01,00,\" + vbCrLf + "00,69,00,00,00,00,00,00,00,01,00,00,00", "hex:")
                    tempstring = tempstring + writeEntry("AppState", "11", "hex:")
                    tempstring = tempstring + writeEntry("TZIndex", eventOn, "dword:")
                    tempstring = tempstring + writeEntry("HomeDST", "00000001", "dword:")
                Case "(GMT-06:00) Central Standard Time"
                    zoneText = Form1.readResource("cst.txt")
                    tempstring = tempstring + writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Clock]", "GMT_OFFSET", "00000168", "dword:")
                    tempstring = tempstring + writeEntry("AppInfo", "01,00,00,00,80,01,00,00,14,00,00,00,00,00,00,00,01,00,00,00,3A,01,00,\" + vbCrLf + "00,69,00,00,00,00,00,00,00,01,00,00,00", "hex:")
                    tempstring = tempstring + writeEntry("AppState", "11", "hex:")
                    tempstring = tempstring + writeEntry("TZIndex", eventOn, "dword:")
                    tempstring = tempstring + writeEntry("HomeDST", "00000001", "dword:")
                Case "(GMT-07:00) Mountain Standard Time"
                    zoneText = Form1.readResource("mst.txt")
                    tempstring = tempstring + writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Clock]", "GMT_OFFSET", "000001A4", "dword:")
                    tempstring = tempstring + writeEntry("AppInfo", "01,00,00,00,80,01,00,00,0A,00,00,00,00,00,00,00,01,00,00,00,3A,01,00,\" + vbCrLf + "00,69,00,00,00,00,00,00,00,00,00,00,00", "hex:")
                    tempstring = tempstring + writeEntry("AppState", "11", "hex:")
                    tempstring = tempstring + writeEntry("TZIndex", eventOn, "dword:")
                    tempstring = tempstring + writeEntry("HomeDST", "00000001", "dword:")
                Case "(GMT-08:00) Pacific Standard Time"
                    zoneText = Form1.readResource("pst.txt")
                    tempstring = tempstring + writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Clock]", "GMT_OFFSET", "000001E0", "dword:")
                    tempstring = tempstring + writeEntry("AppInfo", "01,00,00,00,80,01,00,00,04,00,00,00,00,00,00,00,01,00,00,00,3A,01,00,\" + vbCrLf + "00,69,00,00,00,00,00,00,00,00,00,00,00", "hex:")
                    tempstring = tempstring + writeEntry("AppState", "11", "hex:")
                    tempstring = tempstring + writeEntry("TZIndex", eventOn, "dword:")
                    tempstring = tempstring + writeEntry("HomeDST", "00000001", "dword:")
                Case "(GMT-09:00) Alaskan Standard Time"
                    zoneText = Form1.readResource("alk.txt")
                    tempstring = tempstring + writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Clock]", "GMT_OFFSET", "0000021C", "dword:")
                    tempstring = tempstring + writeEntry("AppInfo", "01,00,00,00,80,01,00,00,03,00,00,00,00,00,00,00,01,00,00,00,3A,01,00,\" + vbCrLf + "00,69,00,00,00,00,00,00,00,00,00,00,00", "hex:")
                    tempstring = tempstring + writeEntry("AppState", "11", "hex:")
                    tempstring = tempstring + writeEntry("TZIndex", eventOn, "dword:")
                    tempstring = tempstring + writeEntry("HomeDST", "00000001", "dword:")

            End Select
            ' This test excludes only the two no-zone choices. A zone name that matched no case
            ' therefore still gets an empty zoneText, and with syncTime checked it also gets the
            ' two time-sync entries.
            If Form1.setTZone.Text <> "Do Not Set" And Form1.setTZone.Text <> "" Then
                tempstring = tempstring + zoneText
                If Form1.syncTime.Checked Then
                    tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Drivers\BuiltIn\RIL]", "NITZEnable", "00000001", "dword:")
                    tempstring = tempstring & writeReg("[HKEY_CURRENT_USER\CONTROLPANEL\PHONEEXTENDFUNCTION\CDMA]", "SyncSystemTime", "00000001", "dword:")
                End If
            End If
            writeToStatus("  (Completed)")
        End If

        ' A section that produced nothing gets no header, so an unchecked page leaves no trace in
        ' the file.
        If tempstring <> "" Then
            tempstring = addHeaderComment("First Boot Settings") & tempstring & addHeaderComment()
        End If
        Return tempstring

    End Function

    ''' <summary>
    ''' Builds the Owner section when navPanel item 2 is checked. The owner fields are written twice
    ''' under one key: packed into a single binary Owner value, and again as separate string values
    ''' for e-mail, phone and name. The device name follows under a separate key.
    ''' </summary>
    Public Function rguOwner() As String
        'Owner Info
        Dim tempstring As String = ""
        If Form1.navPanel.Items(2).Checked Then
            writeToStatus("Adding Personal->Owner Info To The RGU...")
            Dim strOwner As String
            ' Each field is converted to two-byte hex by StringToHex, padded to its fixed width by
            ' fillHex and joined with commas, in the order name, company, address, phone, e-mail.
            ' When every field fits its width, that order and those widths set where each field
            ' starts inside the binary value.
            strOwner = fillHex(StringToHex(Form1.ownerName.Text), OwnerMax) + ","
            strOwner = strOwner + fillHex(StringToHex(Form1.ownercompany.Text), companymax) + ","
            strOwner = strOwner + fillHex(StringToHex(Form1.OwnerAddress.Text), AddressMax) + ","
            strOwner = strOwner + fillHex(StringToHex(Form1.ownerPhone.Text), phoneMax) + ","
            strOwner = strOwner + fillHex(StringToHex(Form1.OwnerEmail.Text), emailMax)
            ' The joined value runs to hundreds of pairs, so it is wrapped into continuation lines
            ' before being written.
            strOwner = splitHex(strOwner, 23, 25)

            tempstring = tempstring + writeReg("[HKEY_CURRENT_USER\ControlPanel\Owner]", "Owner", strOwner, "hex:")
            ' These entries follow the writeReg above, so they land under the same Owner key as
            ' plain strings; writeEntry escapes any quotes in the typed text.
            tempstring = tempstring + writeEntry("E-mail", Form1.OwnerEmail.Text, "")
            tempstring = tempstring + writeEntry("Telephone", Form1.ownerPhone.Text, "")
            tempstring = tempstring + writeEntry("Name", Form1.ownerName.Text, "")

            writeToStatus("  (Completed)")
            Dim tempID As String = ""
            ' A blank device ID falls back to a fixed default name, so the Ident key always
            ' receives a Name value when this page is checked.
            If Form1.ownerDeviceID.Text = "" Then
                tempID = "Apache"
            Else
                tempID = Form1.ownerDeviceID.Text
            End If
            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Ident]", "Name", tempID, "", "Device Name")
        End If

        If tempstring <> "" Then
            tempstring = addHeaderComment("Owner Info") & tempstring & addHeaderComment()
        End If

        Return tempstring
    End Function

    ''' <summary>
    ''' Builds the Sounds section when navPanel item 4 is checked. It writes one Mute dword from
    ''' three check boxes, Screen and Key entries from two combo boxes and, optionally, one key per
    ''' listed sound.
    ''' </summary>
    Public Function rguSounds() As String
        Dim tempstring As String = ""
        Dim AllSettings As String = allmute
        If Form1.navPanel.Items(4).Checked Then
            writeToStatus("Adding Personal->Sound & Notifications Settings To RGU...")
            ' Alarm sounds depend on program sounds, as on the Sounds page, so events without
            ' programs give eventOn whatever the alarms box holds, and alarms alone stay allmute.
            If Form1.setSoundEvents.Checked = True And Form1.setSoundPrograms.Checked = True And Form1.setSoundAlarms.Checked = True Then
                AllSettings = AllOn
            ElseIf Form1.setSoundEvents.Checked = True And Form1.setSoundPrograms.Checked = True Then
                AllSettings = eventAndProgramOn
            ElseIf Form1.setSoundEvents.Checked = False And Form1.setSoundPrograms.Checked = True And Form1.setSoundAlarms.Checked = True Then
                AllSettings = programAndNotifyOn
            ElseIf Form1.setSoundEvents.Checked = False And Form1.setSoundPrograms.Checked = True And Form1.setSoundAlarms.Checked = False Then
                AllSettings = programOn
            ElseIf Form1.setSoundEvents.Checked = False And Form1.setSoundPrograms.Checked = False And Form1.setSoundAlarms.Checked = False Then
                AllSettings = allmute
            ElseIf Form1.setSoundEvents.Checked = True Then
                AllSettings = eventOn
            End If
            tempstring = tempstring & writeReg("[HKEY_CURRENT_USER\ControlPanel\Volume]", "Mute", AllSettings, "dword:")
            ' Combo box text other than Off, Soft or Loud writes no Screen entry, and the same
            ' holds for Key below. Both entries sit under the Volume key opened by the Mute line.
            Select Case Form1.setSoundTaps.Text
                Case "Off"
                    tempstring = tempstring & writeEntry("Screen", keyMute, "dword:")
                Case "Soft"
                    tempstring = tempstring & writeEntry("Screen", keyOnSoft, "dword:")
                Case "Loud"
                    tempstring = tempstring & writeEntry("Screen", keyOnLoud, "dword:")
            End Select
            Select Case Form1.setSoundHardbuttons.Text
                Case "Off"
                    tempstring = tempstring & writeEntry("Key", keyMute, "dword:")
                Case "Soft"
                    tempstring = tempstring & writeEntry("Key", keyOnSoft, "dword:")
                Case "Loud"
                    tempstring = tempstring & writeEntry("Key", keyOnLoud, "dword:")
            End Select
            If Form1.setIndividualSounds.Checked = True Then
                Dim soundItem As ListViewItem
                ' Each list item's Tag holds the identifier placed in braces in the Notifications
                ' key path, and column 1 holds the sound file. The item tagged RingTone goes to
                ' the RingTone0 key under the value name Sound instead.
                For Each soundItem In Form1.soundList.Items

                    If soundItem.Tag <> "RingTone" Then
                        tempstring = tempstring & writeReg("[HKEY_CURRENT_USER\ControlPanel\Notifications\{" + soundItem.Tag.ToString + "}]", "Wave", soundItem.SubItems(1).Text, "", "")

                    Else
                        tempstring = tempstring & writeReg("[HKEY_CURRENT_USER\ControlPanel\Sounds\RingTone0]", "Sound", soundItem.SubItems(1).Text, "", "")
                    End If

                Next
            End If
            writeToStatus("  (Completed)")
        End If
        If tempstring <> "" Then
            tempstring = addHeaderComment("Sounds and Notifications") & tempstring & addHeaderComment()
        End If
        Return tempstring
    End Function

    ''' <summary>
    ''' Builds the Bluetooth and Beam section when navPanel item 6 is checked. It writes A2DP
    ''' settings, ScanMode and the beam flag, each under its own key.
    ''' </summary>
    Public Function rguBTnBeam() As String
        Dim tempstring As String = ""
        If Form1.navPanel.Items(6).Checked Then
            writeToStatus("Adding Communication->Bluetooth & Beam Settings To The RGU...")
            ' The Bitpool text is a decimal number that is converted with Hex and padded, so 32
            ' becomes 00000020. Text that is not a number makes Hex throw.
            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Bluetooth\A2DP\Settings]", "Bitpool", fillDword(Hex(Form1.setBTbitPool.Text)), "dword:", "Bluetooth A2DP Settings")
            If Form1.setBTJointStereo.Checked Then
                tempstring = tempstring & writeEntry("UseJointStereo", "00000001", "dword:")
            Else
                tempstring = tempstring & writeEntry("UseJointStereo", allmute, "dword:")
            End If
            ' ScanMode takes 7 when hard reset and visible are both checked, and 5 for hard reset
            ' alone. Any other combination gives 0, including visible without hard reset.
            If Form1.setBTHardReset.Checked = True And Form1.setBTVisible.Checked = True Then
                tempstring = tempstring & writeReg("[HKEY_CURRENT_USER\Software\Microsoft\Bluetooth\Settings]", "ScanMode", AllOn, "dword:", "Bluetooth Enable/Disable")
            ElseIf Form1.setBTHardReset.Checked = True And Form1.setBTVisible.Checked = False Then
                tempstring = tempstring & writeReg("[HKEY_CURRENT_USER\Software\Microsoft\Bluetooth\Settings]", "ScanMode", "00000005", "dword:", "Bluetooth Enable/Disable")
            Else
                tempstring = tempstring & writeReg("[HKEY_CURRENT_USER\Software\Microsoft\Bluetooth\Settings]", "ScanMode", allmute, "dword:", "Bluetooth Enable/Disable")
            End If
            ' The beam flag starts as 0, and fillDword widens it to a full dword, 00000000 or
            ' 00000001.
            Dim beam As String = "0"
            If Form1.setAcceptBeams.Checked = True Then
                beam = "1"
            End If
            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Obex]", "IsEnabled", fillDword(beam), "dword:", "Accept All Beams")
            writeToStatus("  (Completed)")
        End If
        If tempstring <> "" Then
            tempstring = addHeaderComment("Bluetooth and Beam") & tempstring & addHeaderComment()
        End If
        Return tempstring
    End Function

    ''' <summary>
    ''' Builds the Phone and Data section when navPanel item 7 is checked. The setDisableData option
    ''' on the same page is not handled here; rguPROVXML handles it.
    ''' </summary>
    Public Function rguPhoneNdata() As String
        Dim tempstring As String = ""

        If Form1.navPanel.Items(7).Checked Then
            writeToStatus("Adding Communication->Phone & Data Settings To The RGU...")
            If Form1.setAutoAnswer.Checked Then
                tempstring = tempstring & writeReg("[HKEY_CURRENT_USER\ControlPanel\PhoneExtendFunction\CDMA]", "AutoPick", "00000001", "dword:", "Phone AutoAnswer")
                ' The ring count text is padded exactly as typed, with no Hex call, so its digits
                ' go straight into the dword. A separator line then closes the block.
                tempstring = tempstring & writeEntry("AutoPick_RingTimes", fillDword(Form1.setAutoAnswerRings.Text), "dword:") & addComment()
            Else
                tempstring = tempstring & writeReg("[HKEY_CURRENT_USER\ControlPanel\PhoneExtendFunction\CDMA]", "AutoPick", allmute, "dword:", "Phone AutoAnswer")
            End If
            If Form1.setDisableConnectionBubble.Checked Then
                tempstring = tempstring & writeReg("[HKEY_CURRENT_USER\ControlPanel\Notifications\{8ddf46e7-56ed-4750-9e58-afc6ce486d03}]", "Options", allmute, "dword:", "Disable Connection Bubble")
            End If
            If Form1.setDataTimer.Checked Then
                ' Flags2 is passed as 16 without fillDword, so the line reads dword:16.
                tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\CONTROLPANEL\PHONE]", "Flags2", "16", "dword:", "Show Disconnect Button and Timer")
            End If


            writeToStatus("  (Completed)")
        End If
        If tempstring <> "" Then
            tempstring = addHeaderComment("Phone & Data") & tempstring & addHeaderComment()
        End If
        Return tempstring
    End Function

    ''' <summary>
    ''' Builds the Messaging section when navPanel item 8 is checked. Each check box writes 00000001
    ''' or 00000000 under the Inbox Settings key, which the first entry opens.
    ''' </summary>
    Public Function rguMessaging() As String
        Dim tempstring As String = ""

        If Form1.navPanel.Items(8).Checked Then
            writeToStatus("Adding Communication->Messaging Settings To The RGU...")
            If Form1.setSMSUseCallback.Checked Then
                tempstring = tempstring & writeReg("[HKEY_CURRENT_USER\Software\Microsoft\Inbox\Settings]", "SMSUseCallback", "00000001", "dword:", "Messaging (Inbox) Settings")
            Else
                tempstring = tempstring & writeReg("[HKEY_CURRENT_USER\Software\Microsoft\Inbox\Settings]", "SMSUseCallback", allmute, "dword:", "Messaging (Inbox) Settings")
            End If
            If Form1.setSMSDeliveryNotify.Checked Then
                tempstring = tempstring & writeEntry("SMSDeliveryNotify", "00000001", "dword:")
            Else
                tempstring = tempstring & writeEntry("SMSDeliveryNotify", allmute, "dword:")
            End If
            If Form1.setSMSIncludeOriginal.Checked Then
                tempstring = tempstring & writeEntry("IncludeOriginal", "00000001", "dword:")
            Else
                tempstring = tempstring & writeEntry("IncludeOriginal", allmute, "dword:")
            End If
            If Form1.setSMSShowDateTime.Checked Then
                tempstring = tempstring & writeEntry("ShowDateTime", "00000001", "dword:")
            Else
                tempstring = tempstring & writeEntry("ShowDateTime", allmute, "dword:")
            End If
            If Form1.setSMSSaveSent.Checked Then
                tempstring = tempstring & writeEntry("SaveSent", "00000001", "dword:")
            Else
                tempstring = tempstring & writeEntry("SaveSent", allmute, "dword:")
            End If
            If Form1.setSMSIndentBody.Checked Then
                tempstring = tempstring & writeEntry("IndentBody", "00000001", "dword:")
            Else
                tempstring = tempstring & writeEntry("IndentBody", allmute, "dword:")
            End If
            ' TrashEmpty is inverted: a checked box writes 0 and an unchecked box writes 1.
            If Form1.setSMSTrash.Checked Then
                tempstring = tempstring & writeEntry("TrashEmpty", allmute, "dword:")
            Else
                tempstring = tempstring & writeEntry("TrashEmpty", "00000001", "dword:")
            End If
            writeToStatus("  (Completed)")
        End If
        If tempstring <> "" Then
            tempstring = addHeaderComment("Messaging") & tempstring & addHeaderComment()
        End If
        Return tempstring
    End Function

    ''' <summary>
    ''' Builds the Internet section when navPanel item 9 is checked. It writes in turn under the
    ''' Internet Settings, Abouturls, Main and Shell Folders keys, and each writeEntry belongs to
    ''' the writeReg just before it.
    ''' </summary>
    Public Function rguPIE() As String
        Dim tempstring As String = ""
        If Form1.navPanel.Items(9).Checked Then
            writeToStatus("Adding Communications->Internet & PIE Settings To The RGU...")
            If Form1.setIEWarnSecure.Checked Then
                tempstring = tempstring & writeReg("[HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings]", "WarnOnZoneCrossing", "00000001", "dword:", "PIE Settings")
            Else
                tempstring = tempstring & writeReg("[HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Internet Settings]", "WarnOnZoneCrossing", allmute, "dword:", "PIE Settings")
            End If
            If Form1.setIEWarn.Checked Then
                tempstring = tempstring & writeEntry("WarnOnPolicyDisallow", "00000001", "dword:")
            Else
                tempstring = tempstring & writeEntry("WarnOnPolicyDisallow", allmute, "dword:")
            End If
            If Form1.setPIECookies.Checked Then
                tempstring = tempstring & writeEntry("AllowCookies", "00000001", "dword:")
            Else
                tempstring = tempstring & writeEntry("AllowCookies", allmute, "dword:")
            End If
            ' Both counts are decimal text, converted to hex for the dword.
            tempstring = tempstring & writeEntry("MaxConnectionsPerServer", fillDword(Hex(Form1.setPIEConnections.Text)), "dword:")
            tempstring = tempstring & writeEntry("MaxRequestThreads", fillDword(Hex(Form1.setPIERequests.Text)), "dword:")
            ' The home page text goes in as a string value with no backslash doubling. Because
            ' writeReg gets an empty comment, it adds no heading.
            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Internet Explorer\Abouturls]", "home_0409", Form1.setPiePage.Text, "", "")
            ' The days text loses its " days" suffix and is converted to hex.
            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Internet Explorer\Main]", "DaysToKeep", fillDword(Hex(Form1.setHistoryDays.Text.Replace(" days", ""))), "dword:", "")
            ' Folder paths have their backslashes doubled before writing, which string values in
            ' this format require. They are written only when pieWarning is checked.
            If Form1.pieWarning.Checked Then
                tempstring = tempstring & writeReg("[HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders]", "Cache", Form1.pieCache.Text.Replace("\", "\\"), "", "")
                tempstring = tempstring & writeEntry("Cookies", Form1.pieCookies.Text.Replace("\", "\\"), "")
                tempstring = tempstring & writeEntry("History", Form1.pieHistory.Text.Replace("\", "\\"), "")
            End If
            writeToStatus("  (Completed)")
        End If
        If tempstring <> "" Then
            tempstring = addHeaderComment("Internet & PIE") & tempstring & addHeaderComment()
        End If
        Return tempstring
    End Function

    ''' <summary>
    ''' Builds the Power section when navPanel item 10 is checked. Each timeout combo box maps to
    ''' seconds: Do Not Turn Off gives 0, 1 min gives 60, and any other text loses its mins suffix
    ''' and is multiplied by 60. The result is then converted with Hex and padded.
    ''' </summary>
    Public Function rguPower() As String
        Dim tempstring As String = ""
        If Form1.navPanel.Items(10).Checked Then
            writeToStatus("Adding System->Power Entries To The RGU...")

            'AC POWER
            'AC scrn out
            If Form1.setACScreenOut.Text = "Do Not Turn Off" Then
                tempstring = tempstring & writeReg("[HKEY_CURRENT_USER\ControlPanel\Backlight]", "ACTimeout", allmute, "dword:")
            ElseIf Form1.setACScreenOut.Text = "1 min" Then
                tempstring = tempstring & writeReg("[HKEY_CURRENT_USER\ControlPanel\Backlight]", "ACTimeout", fillDword(Hex(60)), "dword:")
            Else
                ' Example: 5 mins becomes 5 * 60 = 300, Hex gives 12C, and the value is written as
                ' 0000012C. Text that is not a number once the suffix is removed makes CDbl throw.
                tempstring = tempstring & writeReg("[HKEY_CURRENT_USER\ControlPanel\Backlight]", "ACTimeout", fillDword(Hex(CDbl(Form1.setACScreenOut.Text.Replace(" mins", "")) * 60)), "dword:")
            End If

            ' The Checked and UnChecked pair mirrors the timeout. A set timeout writes Checked 1
            ' and UnChecked 0, and no timeout writes Checked 0 and UnChecked 60 seconds.
            If Form1.setACScreenOut.Text <> "Do Not Turn Off" Then
                tempstring = tempstring & writeEntry("ACTimeoutChecked", "00000001", "dword:")
                tempstring = tempstring & writeEntry("ACTimeoutUnChecked", allmute, "dword:")
            Else
                tempstring = tempstring & writeEntry("ACTimeoutChecked", allmute, "dword:")
                tempstring = tempstring & writeEntry("ACTimeoutUnChecked", fillDword(Hex(60)), "dword:")
            End If
            'Battery screen off
            If Form1.setBatteryScreenOut.Text = "Do Not Turn Off" Then
                tempstring = tempstring & writeEntry("BatteryTimeout", allmute, "dword:")
            ElseIf Form1.setBatteryScreenOut.Text = "1 min" Then
                tempstring = tempstring & writeEntry("BatteryTimeout", fillDword(Hex(60)), "dword:")
            ElseIf Form1.setBatteryScreenOut.Text = "30 secs" Then
                tempstring = tempstring & writeEntry("BatteryTimeout", fillDword(Hex(30)), "dword:")
            ElseIf Form1.setBatteryScreenOut.Text = "10 secs" Then
                tempstring = tempstring & writeEntry("BatteryTimeout", fillDword(Hex(10)), "dword:")
            Else
                tempstring = tempstring & writeEntry("BatteryTimeout", fillDword(Hex(CDbl(Form1.setBatteryScreenOut.Text.Replace(" mins", "")) * 60)), "dword:")
            End If

            If Form1.setBatteryScreenOut.Text <> "Do Not Turn Off" Then
                tempstring = tempstring & writeEntry("BatteryTimeoutChecked", "00000001", "dword:")
                tempstring = tempstring & writeEntry("BatteryTimeoutUnChecked", allmute, "dword:")
            Else
                tempstring = tempstring & writeEntry("BatteryTimeoutChecked", allmute, "dword:")
                tempstring = tempstring & writeEntry("BatteryTimeoutUnChecked", fillDword(Hex(60)), "dword:")
            End If
            'ac screen bright
            tempstring = tempstring & writeEntry("ACBrightness", fillDword(Hex(Form1.setACBright.Value)), "dword:")
            'ac battery bright
            tempstring = tempstring & writeEntry("Brightness", fillDword(Hex(Form1.setBatteryBright.Value)), "dword:")
            ' Power-off timeouts go under a separate Power key. They use the same mapping as the
            ' screen timeouts but have no Checked pair.
            If Form1.setACPowerOut.Text = "Do Not Turn Off" Then
                tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Power]", "ExtPoweroff", allmute, "dword:")
            ElseIf Form1.setACPowerOut.Text = "1 min" Then
                tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Power]", "ExtPoweroff", fillDword(Hex(60)), "dword:")
            Else
                tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\System\CurrentControlSet\Control\Power]", "ExtPoweroff", fillDword(Hex(CDbl(Form1.setACPowerOut.Text.Replace(" mins", "")) * 60)), "dword:")
            End If
            If Form1.setBatteryPowerOut.Text = "Do Not Turn Off" Then
                tempstring = tempstring & writeEntry("BattPoweroff", allmute, "dword:")
            ElseIf Form1.setBatteryPowerOut.Text = "1 min" Then
                tempstring = tempstring & writeEntry("BattPoweroff", fillDword(Hex(60)), "dword:")
            Else
                tempstring = tempstring & writeEntry("BattPoweroff", fillDword(Hex(CDbl(Form1.setBatteryPowerOut.Text.Replace(" mins", "")) * 60)), "dword:")
            End If

            writeToStatus("  (Completed)")
        End If
        If tempstring <> "" Then
            tempstring = addHeaderComment("Power and Screen") & tempstring & addHeaderComment()
        End If
        Return tempstring

    End Function

    ''' <summary>
    ''' Builds the Autorun section when navPanel item 0 is checked. It writes the AutoRunCFG and
    ''' AutoRun paths with backslashes doubled, and as a side effect saves the ConfigTxt box to a
    ''' Config.txt file. With no As clause the function returns Object, and compileRGU joins that
    ''' result as text.
    ''' </summary>
    Public Function rguAutorun(Optional ByVal textonly As Boolean = True)
        Dim tempstring As String = ""
        'Autorun 
        If Form1.navPanel.Items(0).Checked Then
            writeToStatus("Creating the Autorun's Config.txt....")
            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\COMM]", "AutoRunCFG", Form1.setAutoRunCfg.Text.Replace("\", "\\"), "")
            tempstring = tempstring & writeEntry("AutoRun", Form1.setAutoRunExe.Text.Replace("\", "\\"), "")
            Dim filename As String
            ' The text-only preview goes to the current working directory; a full build puts
            ' Config.txt in the project folder.
            If textonly Then
                filename = "PersonalOEM-Config.txt"
            Else
                filename = OEM_FOLDER + Form1.projectFolder.Text + "\Config.txt"
            End If

            ' If the file cannot be opened, the function returns empty, so neither the registry
            ' lines nor the header reach the RGU. A write failure only shows a message, and the
            ' section is still returned.
            Dim sw As StreamWriter
            Try
                sw = New StreamWriter(filename, False)
            Catch
                MessageBox.Show("Error opening " & filename)
                Return ""
            End Try

            Try
                ' The box text is written followed by one extra line break.
                sw.WriteLine(Form1.ConfigTxt.Text & vbCrLf)
            Catch
                MessageBox.Show("Error writing file" & filename)
            End Try
            sw.Close()
            writeToStatus("  (Completed) " + filename)
        End If
        If tempstring <> "" Then
            tempstring = addHeaderComment("AutoRun (Customizations)") & tempstring & addHeaderComment()
        End If
        Return tempstring

    End Function
    ''' <summary>
    ''' Builds one init-file line that names destination as the directory and pairs fname with
    ''' \Windows\fname. Example: app.exe with destination \Program Files\App gives
    ''' Directory("\Program Files\App"):-File("app.exe","\Windows\app.exe"). A destination of
    ''' exactly \Windows\ yields no line, but the same folder written without the trailing backslash
    ''' is not matched and does get one.
    ''' </summary>
    Public Function writeInitFile(ByVal fname As String, ByVal destination As String) As String
        If destination = "\Windows\" Then
            Return ""
        Else
            Return "Directory(""" + destination + """):-File(""" + fname + """,""\Windows\" + fname + """)" + vbCrLf
        End If
    End Function

    ''' <summary>
    ''' Builds the Today section when navPanel item 3 is checked. It covers the single-line date,
    ''' the system tray icons, GPS settings visibility, the tap-and-hold color, the theme, the Today
    ''' item list with its order, and the title bar clock.
    ''' </summary>
    Public Function rguToday() As String
        Dim tempstring As String = ""
        If Form1.navPanel.Items(3).Checked Then
            writeToStatus("Adding Personal->Today & Apppearance Settings To The RGU...")
            'global today
            If Form1.setTdySingleDate.Checked Then
                tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today]", "AutoSingleLineDatePlugin", "00000001", "dword:", "Single Line Date")
            Else
                tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today]", "AutoSingleLineDatePlugin", allmute, "dword:", "Single Line Date")
            End If
            'set show icons
            If Form1.setHideComm.Checked Then
                tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Services\WirelessMgr]", "Keep", allmute, "dword:", "Show Systray Comm")
            Else
                tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Services\WirelessMgr]", "Keep", "00000001", "dword:", "Show Systray Comm")
            End If
            If Form1.setHidePower.Checked Then
                tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Services\Power]", "Keep", allmute, "dword:", "Show Systray Power")
            Else
                tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Services\Power]", "Keep", "00000001", "dword:", "Show Systray Power")
            End If
            If Form1.setHideRotate.Checked Then
                tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Services\ScreenRotate]", "Keep", allmute, "dword:", "Show Systray Rotate")
            Else
                tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Services\ScreenRotate]", "Keep", "00000001", "dword:", "Show Systray Rotate")
            End If
            'Menus->GPS Settings
            If Form1.setStartGPS.Checked Then
                tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\ControlPanel\GPS Settings]", "Hide", allmute, "dword:", "Hide GPS Settings")
                tempstring = tempstring & writeEntry("Group", programOn, "dword:")
            Else
                tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\ControlPanel\GPS Settings]", "Hide", "00000001", "dword:", "Hide GPS Settings")
            End If

            'Color pickers
            ' Tap and Hold Dot
            Dim r, g, b As String
            ' The three bytes are written in R, G, B order followed by a 00 byte. Hex gives a
            ' single digit below 16, which is padded to two.
            r = Hex(Form1.setTapDots.BackColor.R)
            g = Hex(Form1.setTapDots.BackColor.G)
            b = Hex(Form1.setTapDots.BackColor.B)
            If Len(r) = 1 Then
                r = "0" & r
            End If
            If Len(g) = 1 Then
                g = "0" & g
            End If
            If Len(b) = 1 Then
                b = "0" & b
            End If

            ' Example: a back color with R 255, G 8 and B 0 gives FF,08,00,00 under the value name
            ' 40.
            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Color]", "40", r + "," + g + "," + b + ",00", "hex:", "Tap and Hold Dots Color")
            'Today Theme
            tempstring = tempstring & writeReg("[HKEY_CURRENT_USER\Software\Microsoft\Today]", "Skin", Form1.setTodayTheme.Text.Replace("\", "\\"), "", "Today Theme")
            tempstring = tempstring & writeEntry("UpdateFlag", "00000001", "dword:")
            tempstring = tempstring & writeEntry("Restriction", programOn, "dword:")
            Dim itm As ListViewItem
            ' Items are visited in list order. Built-in names map to fixed keys, with the item
            ' name wrapped in escaped quotes inside the key path, while Date instead sets a value
            ' on the Today key itself. Any other item is written only when its Tag is (Imported),
            ' and its text goes into the path without quotes.
            For Each itm In Form1.tdyItems.Items
                Select Case itm.Text
                    Case "Date"
                        If itm.Checked Then
                            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today]", "Date", "00000001", "dword:")
                        Else
                            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today]", "Date", allmute, "dword:")
                        End If
                    Case "Inbox"
                        If itm.Checked Then
                            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\""Inbox""]", "Enabled", "00000001", "dword:")
                        Else
                            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\""Inbox""]", "Enabled", allmute, "dword:")
                        End If
                    Case "Messaging"
                        If itm.Checked Then
                            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\""Messaging""]", "Enabled", "00000001", "dword:")
                        Else
                            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\""Messaging""]", "Enabled", allmute, "dword:")
                        End If
                    Case "Owner Info"
                        If itm.Checked Then
                            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\""Owner Info""]", "Enabled", "00000001", "dword:")
                        Else
                            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\""Owner Info""]", "Enabled", allmute, "dword:")
                        End If
                    Case "Wireless"
                        If itm.Checked Then
                            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\""Wireless""]", "Enabled", "00000001", "dword:")
                        Else
                            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\""Wireless""]", "Enabled", allmute, "dword:")
                        End If
                    Case "Calendar"
                        If itm.Checked Then
                            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\""Calendar""]", "Enabled", "00000001", "dword:")
                        Else
                            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\""Calendar""]", "Enabled", allmute, "dword:")
                        End If
                    Case "Tasks"
                        If itm.Checked Then
                            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\""Tasks""]", "Enabled", "00000001", "dword:")
                        Else
                            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\""Tasks""]", "Enabled", allmute, "dword:")
                        End If
                    Case "Device Lock"
                        If itm.Checked Then
                            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\""Device Lock""]", "Enabled", "00000001", "dword:")
                        Else
                            tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\""Device Lock""]", "Enabled", allmute, "dword:")
                        End If
                    Case Else
                        If itm.Tag = "(Imported)" Then
                            If itm.Checked Then
                                tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\" + itm.Text + "]", "Enabled", "00000001", "dword:")
                            Else
                                tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Today\Items\" + itm.Text + "]", "Enabled", allmute, "dword:")
                            End If
                        End If
                End Select
                ' Order is the item's position in the list, written as a dword under whichever key
                ' the Select wrote last. Example: the third item has Index 2 and gets Order
                ' 00000002. Moving items in the list therefore changes these values.
                tempstring = tempstring & writeEntry("Order", fillDword(Hex(itm.Index)), "dword:")

            Next
            ' Hide sets ShowTitleBarClock 0 and LimitedClock 1. Battery on Today sets both to 0,
            ' and Always a clock sets both to 1. Any other text writes neither value.
            Select Case Form1.setTBClock.Text
                Case "Hide"
                    tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Shell]", "ShowTitleBarClock", allmute, "dword:")
                    tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Shell\Taskbar]", "LimitedClock", "00000001", "dword:")

                Case "Battery on Today"
                    tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Shell]", "ShowTitleBarClock", allmute, "dword:")
                    tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Shell\Taskbar]", "LimitedClock", allmute, "dword:")

                Case "Always a clock"
                    tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Shell]", "ShowTitleBarClock", "00000001", "dword:")
                    tempstring = tempstring & writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Shell\Taskbar]", "LimitedClock", "00000001", "dword:")
            End Select
            writeToStatus("  (Completed)")
        End If

        If tempstring <> "" Then
            tempstring = addHeaderComment("Today & Appearance") & tempstring & addHeaderComment()
        End If
        Return tempstring
    End Function

    ''' <summary>
    ''' Handles the Files section when navPanel item 12 is checked. It writes an init-file list of
    ''' where each file goes and, unless textOnly, copies files or writes shortcut files into the
    ''' project folder. It returns registry text that lists exe and dll paths under the AppInstall
    ''' key; unlike the other generators, this text gets no header comment.
    ''' </summary>
    Public Function rguFiles(Optional ByVal textOnly As Boolean = True) As String
        Dim tempstring As String = ""
        Dim inittempstring As String = ""
        If Form1.navPanel.Items(12).Checked Then
            writeToStatus("Creating initflashfiles.txt and Copying Files...")

            ' The exe and dll entries built below are bare "path"=hex: lines under this
            ' AppInstall key, so they are written only when securityAppInstall is checked.
            If Form1.securityAppInstall.Checked Then
                ' projectName goes into the key path exactly as typed.
                tempstring = tempstring + vbCrLf + "[HKEY_LOCAL_MACHINE\Security\AppInstall\" + Form1.projectName.Text + "\ExecutableFiles]" + vbCrLf
            End If

            'files & shortcuts->copy files
            'files & shortcuts->make shortcuts
            'loop thru listview adding everything to files.txt and add a shortcut file for everythign set to shortcut
            If Not textOnly Then
                ' Only a full build reports the target folder, because text-only mode copies
                ' nothing.
                writeToStatus("--(" + OEM_FOLDER + Form1.projectFolder.Text + ")--")
            End If
            If Form1.filesList.Items.Count >= 1 Then
                Dim i As ListViewItem
                For Each i In Form1.filesList.Items
                    Dim tempstring2 As String
                    ' A shortcut entry without the .lnk extension is renamed in the list itself,
                    ' so both the init line and the created file use the name ending in .lnk.
                    If (i.SubItems(1).Text = "Shortcut") And System.IO.Path.GetExtension(i.Text) <> ".lnk" Then
                        i.Text = i.Text + ".lnk"
                    End If
                    ' The list item is changed in place, so later runs and the UI also see
                    ' \Windows\, and writeInitFile writes no line for it.
                    If i.SubItems(2).Text = "" Then
                        i.SubItems(2).Text = "\Windows\"
                    End If
                    inittempstring = inittempstring + writeInitFile(i.Text, i.SubItems(2).Text) 'add entry to init file
                    tempstring2 = ""
                    ' Only exe and dll files get a path entry. The destination counts as a folder
                    ' when it has no extension, and the file name is then added; otherwise the
                    ' destination is taken as the full path. Backslashes are doubled for the
                    ' quoted value name. Example: destination \Program Files\App with app.exe
                    ' gives \\Program Files\\App\\app.exe.
                    If System.IO.Path.GetExtension(i.Text).ToLower = ".exe" Or System.IO.Path.GetExtension(i.Text).ToLower = ".dll" Then
                        'exe's (both internal and external) and dll's cause problems
                        'First, create the "\Windows\AppMgr\" data since were not worried about space
                        'Second, point the writeReg (below)  to the internal app storage
                        If i.SubItems(2).Text = "" Then
                            i.SubItems(2).Text = "\Windows\"
                        End If
                        If System.IO.Path.GetExtension(i.SubItems(2).Text) = "" Then
                            'path does not include file
                            If i.SubItems(2).Text.EndsWith("\") Then
                                tempstring2 = i.SubItems(2).Text.Replace("\", "\\") + i.Text
                            Else
                                tempstring2 = i.SubItems(2).Text.Replace("\", "\\") + "\\" + i.Text
                            End If
                        Else
                            'path includes file name
                            tempstring2 = i.SubItems(2).Text.Replace("\", "\\")
                        End If

                    End If

                    If tempstring2 <> "" And Form1.securityAppInstall.Checked Then
                        ' Each collected path becomes a value name with an empty hex: value.
                        tempstring = tempstring + """" + tempstring2 + """=hex:" + vbCrLf
                    End If

                    If Not textOnly Then
                        ' The shortcut file holds one line: 23# followed by the quoted target
                        ' taken from the item's Tag. StreamWriter overwrites any existing file of
                        ' the same name.
                        If i.SubItems(1).Text = "Shortcut" Then
                            'create shortcut
                            Dim scTarget As String = OEM_FOLDER + Form1.projectFolder.Text + "\" + i.Text

                            Dim s As New StreamWriter(scTarget)
                            s.WriteLine("23#""" & i.Tag & """")

                            s.Flush()
                            s.Close()
                            writeToStatus("---Created Shortcut file " + i.Text)
                        Else
                            ' Tag holds the source path. File.Copy without the overwrite argument
                            ' throws when the target already exists, for example when a build runs
                            ' again into the same folder.
                            System.IO.File.Copy(i.Tag, OEM_FOLDER + Form1.projectFolder.Text + "\" + i.Text)
                            writeToStatus("---Copied file " + i.Text)
                        End If
                    End If
                Next
            End If
            ' The init list is written even when filesList is empty. In text-only mode it goes to
            ' the working directory.
            Dim fname As String
            If textOnly Then
                fname = "PersonalOEM-initflashfiles.txt"
            Else
                fname = OEM_FOLDER + Form1.projectFolder.Text + "\initflashfiles.txt"
            End If

            Dim sw As StreamWriter
            Try
                sw = New StreamWriter(fname, False)
            Catch
                MessageBox.Show("Error opening " & fname)
                ' If the file cannot be opened, the registry lines built so far are still
                ' returned.
                Return tempstring
            End Try

            Try
                sw.WriteLine(inittempstring & vbCrLf)
            Catch
                MessageBox.Show("Error writing file " & fname)
            End Try
            ' A theme set on a checked Today page adds a fixed startup entry to the init list,
            ' placed after the file lines.
            If Form1.setTodayTheme.Text <> "" And Form1.navPanel.Items(3).Checked = True Then
                sw.WriteLine("Directory(""\Windows\Startup""):-File(""custTDYTSK.exe"",""\Windows\__cusTSKTEMP.exe"")" + vbCrLf)
            End If

            sw.Close()

            writeToStatus("  (Completed) " + fname)

        End If

        Return tempstring
    End Function

    ''' <summary>
    ''' Builds the Button Mapping section when navPanel item 5 is checked. Each checked row of
    ''' buttonList sets the default value of a Keys subkey numbered from its position, so the first
    ''' row gives 40C1 and the second 40C2. The two soft keys write a default name and an Open path
    ''' under keys 112 and 113.
    ''' </summary>
    Public Function rguButtons() As String
        Dim tempstring As String = ""
        If Form1.navPanel.Items(5).Checked Then
            writeToStatus("Adding Personal->Map Buttons Settings To The RGU...")
            Dim itm As ListViewItem

            For Each itm In Form1.buttonList.Items
                If itm.Checked Then
                    ' Passing @ with (Default) writes the key's default value as @="text". The
                    ' text is quoted but its backslashes are not doubled.
                    tempstring = tempstring + writeReg("[HKEY_LOCAL_MACHINE\Software\Microsoft\Shell\Keys\40C" + CType(itm.Index + 1, String) + "]", "@", itm.SubItems(1).Text, "(Default)")
                End If
            Next

            If Form1.lkey.Checked Then 'left button
                tempstring = tempstring + writeReg("[HKEY_CURRENT_USER\Software\Microsoft\Today\Keys\112]", "@", Form1.setSKLeftName.Text, "(Default)")
                ' Open follows the key line above, so it lands under the same soft key; its path
                ' has backslashes doubled.
                tempstring = tempstring + writeEntry("Open", Form1.setSKLeftFunction.Text.Replace("\", "\\"), "")
            End If
            If Form1.rkey.Checked Then 'right button
                tempstring = tempstring + writeReg("[HKEY_CURRENT_USER\Software\Microsoft\Today\Keys\113]", "@", Form1.setSKRightName.Text, "(Default)")
                tempstring = tempstring + writeEntry("Open", Form1.setSKRightFunction.Text.Replace("\", "\\"), "")

            End If
            writeToStatus("  (Completed)")
        End If
        If tempstring <> "" Then
            tempstring = addHeaderComment("Button Mapping") & tempstring & addHeaderComment()
        End If
        Return tempstring
    End Function
    ''' <summary>
    ''' Adds extra entries when navPanel item 13 is checked: the regBox text, passed through
    ''' cleanReg but otherwise as typed, goes between section markers. compileRGU calls this last,
    ''' so these lines end the registry text.
    ''' </summary>
    Public Function rguRegEntries() As String
        Dim tempstring As String = ""
        If Form1.navPanel.Items(13).Checked Then
            tempstring = tempstring + addHeaderComment("Your Additional Entries") + cleanReg(Form1.regBox.Text) + vbCrLf + addHeaderComment()
        End If
        Return tempstring
    End Function

    ''' <summary>
    ''' Removes every occurrence of the wrapper tags from user-typed provisioning text so that the
    ''' text can sit inside the single document written by rguPROVXML. Matching is exact and
    ''' case-sensitive, so tags with attributes or different spacing stay in.
    ''' </summary>
    Public Function cleanProvxml(ByVal intext As String) As String
        Return intext.Replace(PROVXML_START, "").Replace(PROVXML_END, "")
    End Function

    ''' <summary>
    ''' The RGU already starts with its own REGEDIT4 line, so header lines pasted from an exported
    ''' file are turned into comments by prefixing a semicolon. Example: REGEDIT4 becomes ;REGEDIT4.
    ''' </summary>
    Public Function cleanReg(ByVal intext As String) As String
        Return intext.Replace("REGEDIT4", ";REGEDIT4").Replace("Windows Registry Editor Version 5", ";Windows Registry Editor Version 5")
    End Function
    ''' <summary>
    ''' Writes option.xml and an empty GUID-named .dsm file in the project folder. Text fields are
    ''' XML-escaped. The checked attribute gets True or False from the Boolean.
    ''' </summary>
    Public Sub createOption()
        ' option.xml is written in UTF-8 to match its declaration and is overwritten on each
        ' build.
        Dim sw As New StreamWriter(OEM_FOLDER + Form1.projectFolder.Text + "\option.xml", False, System.Text.Encoding.UTF8)
        sw.WriteLine("<?xml version=""1.0"" encoding=""UTF-8"" standalone=""yes""?>")
        sw.WriteLine("<Items>")
        sw.WriteLine("<Item name=""" & SecurityElement.Escape(Form1.projectName.Text) & """ group=""" & SecurityElement.Escape(Form1.projectGroup.Text) & """ checked=""" & Form1.projectEnabled.Checked & """>")
        sw.WriteLine("<Tip>" + SecurityElement.Escape(Form1.projectTip.Text) + "</Tip>")
        ' The Guid element carries OEM_Guid, the same value that names the .rgu and .dsm files.
        sw.WriteLine("<Guid type=""p"">" + OEM_Guid + "</Guid>")
        ' Each optional element is written only when its field is non-empty.
        If Not Form1.projectAuthor.Text = "" Then
            sw.WriteLine("<OEMAuthor>" + SecurityElement.Escape(Form1.projectAuthor.Text) + "</OEMAuthor>")
        End If
        If Not Form1.projectDate.Text = "" Then
            sw.WriteLine("<OEMDate>" + SecurityElement.Escape(Form1.projectDate.Text) + "</OEMDate>")
        End If
        If Not Form1.projectVersion.Text = "" Then
            sw.WriteLine("<OEMVersion>" + SecurityElement.Escape(Form1.projectVersion.Text) + "</OEMVersion>")
        End If
        If Not Form1.projectAppVersion.Text = "" Then
            sw.WriteLine("<AppVersion>" + SecurityElement.Escape(Form1.projectAppVersion.Text) + "</AppVersion>")
        End If
        If Not Form1.projectWebsite.Text = "" Then
            sw.WriteLine("<AppAuthorURL>" + SecurityElement.Escape(Form1.projectWebsite.Text) + "</AppAuthorURL>")
        End If
        sw.WriteLine("</Item>")
        sw.WriteLine("</Items>")
        sw.WriteLine()
        sw.Flush()
        sw.Close()
        writeToStatus("---Created Option.xml")
        ' File.Create makes the .dsm file, or truncates an existing one, leaving it empty. The
        ' batch file that compileRGU writes later passes this project folder to buildDSM.
        Dim dsmFile As FileStream = File.Create(OEM_FOLDER + Form1.projectFolder.Text + "\" + OEM_Guid + ".dsm")
        dsmFile.Flush()
        dsmFile.Close()
        writeToStatus("---Created blank " + OEM_Guid + ".dsm")

    End Sub

    ''' <summary>
    ''' Writes one provisioning file when any of pages 14, 15 or 16 is checked, or page 7 with
    ''' setDisableData. Each block fills a resource template with %name% placeholders, typed
    ''' text XML-escaped. Replace leaves a placeholder untouched when its spelling differs from
    ''' the template, so the names here must match the template text exactly.
    ''' </summary>
    Public Sub rguPROVXML()
        'go thru all the listviews
        'if any are active, write the xml to a provisioning doc

        If Form1.navPanel.Items(14).Checked = True Or Form1.navPanel.Items(15).Checked Or Form1.navPanel.Items(16).Checked Or (Form1.navPanel.Items(7).Checked And Form1.setDisableData.Checked) Then
            ' The document is written in the system's default code page and is replaced on each
            ' build. Its blocks follow in a fixed order: popList rows, the data-connection block,
            ' exchangeList rows, then the user's own XML.
            Dim sw As New StreamWriter(OEM_FOLDER + Form1.projectFolder.Text + "\mxip_myProv_100.provxml", False, System.Text.Encoding.Default)
            sw.WriteLine(PROVXML_START)
            If Form1.navPanel.Items(14).Checked Then
                Dim itm As ListViewItem
                ' Each popList row fills a fresh copy of the template with a new random GUID, so
                ' rerunning a build produces different GUIDs. The columns are: 0 service name, 1
                ' auth name, 2 type, 3 and 4 in and out servers, 5 domain, 6 name, 7 secret, 8
                ' reply address, 9 auth required, 10 linger, 11 SSL, 12 to 15 the SMTP alternate
                ' settings, 16 retrieve and 17 keep max.
                For Each itm In Form1.popList.Items
                    Dim temp As String = ""
                    temp = Form1.readResource("zzmxip_imapNpop_100.provxml")
                    temp = temp.Replace("%GUID%", System.Guid.NewGuid.ToString)
                    temp = temp.Replace("%serviceName%", SecurityElement.Escape(itm.SubItems(0).Text))
                    temp = temp.Replace("%name%", SecurityElement.Escape(itm.SubItems(6).Text))
                    ' The type, SSL, retrieve and keep max columns are inserted without XML
                    ' escaping.
                    temp = temp.Replace("%serviceType%", itm.SubItems(2).Text)
                    temp = temp.Replace("%inServer%", SecurityElement.Escape(itm.SubItems(3).Text))
                    temp = temp.Replace("%outServer%", SecurityElement.Escape(itm.SubItems(4).Text))
                    temp = temp.Replace("%domain%", SecurityElement.Escape(itm.SubItems(5).Text))
                    temp = temp.Replace("%authName%", SecurityElement.Escape(itm.SubItems(1).Text))
                    temp = temp.Replace("%autSecret%", SecurityElement.Escape(itm.SubItems(7).Text))
                    temp = temp.Replace("%replyAddr%", SecurityElement.Escape(itm.SubItems(8).Text))
                    ' The exact text True becomes 1 and any other text becomes 0. For linger,
                    ' Never becomes 0 and any other value is inserted as shown.
                    If itm.SubItems(9).Text = "True" Then
                        temp = temp.Replace("%authRequired%", "1")
                    Else
                        temp = temp.Replace("%authRequired%", "0")
                    End If
                    If itm.SubItems(10).Text = "Never" Then
                        temp = temp.Replace("%linger%", "0")
                    Else
                        temp = temp.Replace("%linger%", itm.SubItems(10).Text)
                    End If

                    temp = temp.Replace("%SSL%", itm.SubItems(11).Text)
                    If itm.SubItems(12).Text = "True" Then
                        temp = temp.Replace("%SMTPALT%", "1")
                    Else
                        temp = temp.Replace("%SMTPALT%", "0")
                    End If
                    temp = temp.Replace("%SMTPALTUSER%", SecurityElement.Escape(itm.SubItems(13).Text))
                    temp = temp.Replace("%SMTPALTPASS%", SecurityElement.Escape(itm.SubItems(14).Text))
                    temp = temp.Replace("%SMTPALTDOMAIN%", SecurityElement.Escape(itm.SubItems(15).Text))
                    temp = temp.Replace("%retrieve%", itm.SubItems(16).Text)
                    temp = temp.Replace("%keepmax%", itm.SubItems(17).Text)
                    sw.WriteLine(temp)
                Next
            End If
            'Disable new data connections
            If Form1.navPanel.Items(7).Checked And Form1.setDisableData.Checked Then
                Dim cn As String = ""
                ' Maps the provider chosen in the combo box to the connection name used in the
                ' template, and several providers share one name. A provider that is not listed
                ' leaves cn empty, and the template is still written, with an empty name.
                Select Case Form1.setDataProvider.Text
                    Case "Aliant"
                        cn = "data network"
                    Case "Alltel (WM5)"
                        cn = "Alltel Access Link"
                    Case "Alltel"
                        cn = "Alltel Axcess Link"
                    Case "Bell Mobility"
                        cn = "data network"
                    Case "Cellular South"
                        cn = "CDMA1X"
                    Case "Cricket"
                        cn = "Cricket Mobile Web"
                    Case "Midwest Wireless"
                        cn = "CDMA1X"
                    Case "Movistar"
                        cn = "EVDO"
                    Case "Qwest"
                        cn = "My Connection"
                    Case "Reliance India (WM5)"
                        cn = "Reliance Mobile World"
                    Case "Reliance India"
                        cn = "Reliance MobileWorld"
                    Case "SaskTel"
                        cn = "data network"
                    Case "Sprint (WM5)"
                        cn = "Sprint PCS Vision"
                    Case "Sprint"
                        cn = "Sprint Vision"
                    Case "Telecom New Zealand"
                        cn = "T3G"
                    Case "Telus"
                        cn = "CDMA1X"
                    Case "Verizon Wireless"
                        cn = "Data Network Connect"
                    Case "Verizon Wireless (WM5)"
                        cn = "Data Network Connection"
                    Case "Vivo Brazil"
                        cn = "CDMA1X"
                End Select
                Dim temp As String = ""
                temp = Form1.readResource("zzmxip_disableData_100.provxml")
                temp = temp.Replace("%connectionName%", cn)
                sw.WriteLine(temp)

            End If
            If Form1.navPanel.Items(15).Checked Then
                Dim itm As ListViewItem
                ' Columns 0 to 3 hold user, server, domain and password, and are escaped. Columns
                ' 4 to 7 are flags where only the exact text False gives 0, so any other text
                ' gives 1. Columns 8 to 11 are inserted as they are, with column 11 filling
                ' %peakFrequency%.
                For Each itm In Form1.exchangeList.Items
                    Dim temp As String = ""
                    temp = Form1.readResource("zzmxip_mail2web_100.provxml")
                    temp = temp.Replace("%user%", SecurityElement.Escape(itm.SubItems(0).Text))
                    temp = temp.Replace("%server%", SecurityElement.Escape(itm.SubItems(1).Text))
                    temp = temp.Replace("%domain%", SecurityElement.Escape(itm.SubItems(2).Text))
                    temp = temp.Replace("%pass%", SecurityElement.Escape(itm.SubItems(3).Text))
                    If itm.SubItems(4).Text = "False" Then
                        temp = temp.Replace("%AllowSSL%", "0")
                    Else
                        temp = temp.Replace("%AllowSSL%", "1")
                    End If
                    If itm.SubItems(5).Text = "False" Then
                        temp = temp.Replace("%syncMail%", "0")
                    Else
                        temp = temp.Replace("%syncMail%", "1")
                    End If
                    If itm.SubItems(6).Text = "False" Then
                        temp = temp.Replace("%syncCalendar%", "0")
                    Else
                        temp = temp.Replace("%syncCalendar%", "1")
                    End If
                    If itm.SubItems(7).Text = "False" Then
                        temp = temp.Replace("%syncContacts%", "0")
                    Else
                        temp = temp.Replace("%syncContacts%", "1")
                    End If
                    temp = temp.Replace("%peakFrequency%", itm.SubItems(11).Text)
                    temp = temp.Replace("%bodyTruncation%", itm.SubItems(8).Text)
                    temp = temp.Replace("%mailBodyTruncation%", itm.SubItems(9).Text)
                    temp = temp.Replace("%mailFileAttachments%", itm.SubItems(10).Text)
                    sw.WriteLine(temp)
                Next
            End If
            ' The user's provBox text, with its own wrapper tags stripped, comes after the
            ' generated blocks and is followed by the closing tag. When only page 16 is checked,
            ' the document holds just this text.
            If Form1.navPanel.Items(14).Checked = True Or Form1.navPanel.Items(15).Checked Or Form1.navPanel.Items(16).Checked Or (Form1.navPanel.Items(7).Checked And Form1.setDisableData.Checked) Then
                sw.WriteLine(cleanProvxml(Form1.provBox.Text))
                sw.WriteLine(PROVXML_END)
                sw.Flush()
                sw.Close()
                ' This status line is appended directly rather than through writeToStatus, so it
                ' triggers no scroll and no DoEvents.
                Form1.oemstatus.AppendText("---Created mxip_myProv_100.provxml" & vbCrLf)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds every section in a fixed order, and that order is the order of sections in the RGU.
    ''' With textOnly, the RGU, config and init list are written as PersonalOEM- files in the
    ''' current directory, and no provisioning file is written.
    ''' </summary>
    Public Sub compileRGU(ByVal textOnly As Boolean)
        ' The project folder is created before any generator runs, because rguAutorun, rguPROVXML,
        ' rguFiles and createOption all write into it.
        If Not Directory.Exists(OEM_FOLDER + Form1.projectFolder.Text) And Not textOnly Then
            Directory.CreateDirectory(OEM_FOLDER + Form1.projectFolder.Text)
        End If
        ' The create button is disabled while the build runs, because writeToStatus's DoEvents
        ' lets clicks be handled mid-build.
        Form1.createOEM.Enabled = False

        Form1.oemInfoPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Form1.oemInfoPanel.Show()
        Form1.oemInfoPanel.BringToFront()
        Form1.oemstatus.Show()
        ' The start line names the project and the GUID that the .rgu and .dsm file names use.
        Form1.oemstatus.AppendText("++++ Starting work on """ & Form1.projectName.Text & """ (" & OEM_Guid & ") ++++" & vbCrLf)
        ' RGU is module state, so it is cleared before sections are appended; without this, a
        ' second build in the same session would repeat all earlier text.
        RGU = ""
        ' rguAutorun returns Object, so & is used to join its result as text.
        RGU = RGU & rguAutorun(textOnly)
        RGU = RGU + rguCalibration()
        RGU = RGU + rguOwner()
        RGU = RGU + rguToday()
        RGU = RGU + rguSounds()
        RGU = RGU + rguButtons()
        RGU = RGU + rguBTnBeam()
        RGU = RGU + rguPhoneNdata()
        RGU = RGU + rguMessaging()
        RGU = RGU + rguPIE()
        RGU = RGU + rguPower()
        ' Writes its own provisioning file in the project folder and adds nothing to RGU, so
        ' the text-only preview skips it.
        If Not textOnly Then rguPROVXML()
        ' rguFiles copies files into the project folder created above and returns the AppInstall
        ' lines, which land after the Power section.
        RGU = RGU + rguFiles(textOnly)
        If Not textOnly Then
            createOption()
        End If


        ' The user's own entries come after every generated section.
        RGU = RGU + rguRegEntries()

        Dim fname As String

        If textOnly Then
            fname = "PersonalOEM-RGU.txt"
        Else
            fname = OEM_FOLDER & Form1.projectFolder.Text & "\" & OEM_Guid & ".rgu"
        End If

        Dim sw As StreamWriter
        Try
            ' Encoding.Unicode writes UTF-16 little-endian with a byte-order mark, and the
            ' REGEDIT4 line written first marks the format of the text that follows.
            sw = New StreamWriter(fname, False, System.Text.Encoding.Unicode)
        Catch
            MessageBox.Show("Error opening " & fname)
            Exit Sub
        End Try
        Try
            sw.WriteLine("REGEDIT4")
            sw.WriteLine()
            sw.WriteLine(";<<--------------Generated by Belvofen's Personal OEMizer--------------->>")
            sw.WriteLine(";| Special thanks to UserOne, UserTwo, UserThree, UserFour and UserFive  |")
            sw.WriteLine(";| Take some time and read common registry edits for windows mobile 5    |")
            sw.WriteLine(";| before you make any changes.                                          |")
            sw.WriteLine(";|                                                                       |")
            sw.WriteLine(";| Use the following links for common registry edits.                    |")
            sw.WriteLine(";|   http://ppcgeeks.com/wm5-registry-hacks-huge-collection-t113.html    |")
            sw.WriteLine(";|   http://wiki.modaco.com/index.php/Windows_Mobile_5_Registry_Tweaks   |")
            sw.WriteLine(";| *Items you do not use can be commented out by placing ';' in the      |")
            sw.WriteLine(";| beginning of the line.                                                |")
            sw.WriteLine(";| *Where applicable, regs can be enabled/disabled by changing dword     |")
            sw.WriteLine(";| value to 1/0 respectively.                                            |")
            sw.WriteLine(";| *To add your own personal reg, export particular registry settings    |")
            sw.WriteLine(";| from your PPC and save it to the desktop. Open it with notepad and use|")
            sw.WriteLine(";| copy and paste to move the desired settings to this file.             |")
            sw.WriteLine(";| IMPORTANT: Keep A Blank Line At The Bottom Of This File!!!!!!!!!!!!!! |")
            sw.WriteLine(";| Enjoy :)                                                              |")
            sw.WriteLine(";-------------------------------------------------------------------------")
            ' Each section in RGU starts with its own line break, and the final WriteLine leaves
            ' an empty line at the end of the file, as the header text asks.
            sw.Write(RGU)
            sw.WriteLine()
            Form1.oemstatus.AppendText("RGU written to " & fname & vbCrLf)
        Catch
            MessageBox.Show("Error writing file " & fname)
        End Try
        ' The writer is flushed and closed whether writing succeeded or failed.
        sw.Flush()
        sw.Close()
        ' The batch file is written to the working directory on every run, text-only runs
        ' included. Its first line is the drive of the application folder, such as C:, so the
        ' following cd applies on that drive. It then runs buildDSM from a Tools folder in
        ' OEM_FOLDER's parent, passing the project folder name.
        Dim dsmMaker As StreamWriter = New StreamWriter("OEMizer-BuildDSM.bat", False)
        dsmMaker.WriteLine(Left(System.IO.Path.GetPathRoot(My.Application.Info.DirectoryPath), 2))
        dsmMaker.WriteLine("cd """ & OEM_FOLDER & """")
        dsmMaker.WriteLine("..\Tools\buildDSM.exe " & Form1.projectFolder.Text)
        dsmMaker.Flush()
        dsmMaker.Close()
    End Sub


    ''' <summary>
    ''' Saves the form to OEMizer.ini in the working directory as INI-style sections. There is one
    ''' section per panel in SplitContainer2.Panel2, named by the panel's Tag, then an OEMizer
    ''' section with the page flags and AlwaysSave, then a SoundEvents section. parseIni reads the
    ''' same layout back.
    ''' </summary>
    Public Sub saveSettings()
        Dim idx As Integer = 0
        Dim ctlname As String = ""
        Dim actltype As Object

        ' Fixed array of 5001 slots filled in order. Unused slots stay Nothing and are skipped
        ' when writing.
        Dim ini(5000) As setting

        For Each ctl2 In Form1.SplitContainer2.Panel2.Controls
            If ctl2.GetType Is GetType(Panel) Then
                actltype = ctl2
                For Each ctl In ctl2.Controls
                    ctlname = actltype.tag
                    ' The Files panel is not saved. A TrackBar stores its Value, a ComboBox or
                    ' single-line TextBox its Text, and a CheckBox True or False; other control
                    ' types are skipped.
                    If ctlname <> "Files" Then
                        If ctl.GetType Is GetType(TrackBar) Then
                            ini(idx) = New setting
                            ini(idx).group = ctlname
                            ini(idx).name = ctl.name
                            ini(idx).setTo = ctl.value
                            idx = idx + 1

                        ElseIf ctl.GetType Is GetType(ComboBox) Or ctl.GetType Is GetType(TextBox) Then
                            If ctl.GetType Is GetType(TextBox) Then
                                If ctl.multiline = False Then
                                    ini(idx) = New setting
                                    ini(idx).group = ctlname
                                    ini(idx).name = ctl.name
                                    ini(idx).setTo = ctl.text
                                    idx = idx + 1
                                Else
                                    ini(idx) = New setting
                                    ini(idx).group = ctlname
                                    ini(idx).name = ctl.name
                                    ' Multi-line text goes through StringToHex, so its line breaks
                                    ' become hex pairs and the value fits on one INI line;
                                    ' parseIni decodes it pair by pair.
                                    ini(idx).setTo = StringToHex(ctl.text)
                                    idx = idx + 1
                                End If
                            End If
                            If ctl.GetType IsNot GetType(TextBox) Then
                                ini(idx) = New setting
                                ini(idx).group = ctlname
                                ini(idx).name = ctl.name
                                ini(idx).setTo = ctl.text
                                idx = idx + 1
                            End If
                        ElseIf ctl.GetType Is GetType(CheckBox) Then
                            ini(idx) = New setting
                            ini(idx).group = ctlname
                            ini(idx).name = ctl.name
                            ini(idx).setTo = ctl.checked
                            idx = idx + 1
                        End If
                    End If

                Next
            End If
        Next


        ' Page check states are saved by page title, matched against the exact navPanel text,
        ' under short names that parseIni maps back to fixed item indices. A title not listed here
        ' is not saved.
        For Each itm As ListViewItem In Form1.navPanel.Items
            Select Case (itm.Text)
                Case "OEM Info"
                    ini(idx) = New setting
                    ini(idx).group = "OEMizer"
                    ini(idx).name = "OEMInfo"
                    ini(idx).setTo = itm.Checked
                    idx += 1
                Case "Calibration"
                    ini(idx) = New setting
                    ini(idx).group = "OEMizer"
                    ini(idx).name = "Calibration"
                    ini(idx).setTo = itm.Checked
                    idx += 1
                Case "Autorun (Customizations)"
                    ini(idx) = New setting
                    ini(idx).group = "OEMizer"
                    ini(idx).name = "Autorun"
                    ini(idx).setTo = itm.Checked
                    idx += 1
                Case "Files & Shortcuts"
                    ini(idx) = New setting
                    ini(idx).group = "OEMizer"
                    ini(idx).name = "Files"
                    ini(idx).setTo = itm.Checked
                    idx += 1
                Case "Additional Registry Entries"
                    ini(idx) = New setting
                    ini(idx).group = "OEMizer"
                    ini(idx).name = "RegEntries"
                    ini(idx).setTo = itm.Checked
                    idx += 1
                Case "Owner Info"
                    ini(idx) = New setting
                    ini(idx).group = "OEMizer"
                    ini(idx).name = "Owner"
                    ini(idx).setTo = itm.Checked
                    idx += 1
                Case "Today & Appearance"
                    ini(idx) = New setting
                    ini(idx).group = "OEMizer"
                    ini(idx).name = "Today"
                    ini(idx).setTo = itm.Checked
                    idx += 1
                Case "Sounds & Notifications"
                    ini(idx) = New setting
                    ini(idx).group = "OEMizer"
                    ini(idx).name = "Sounds"
                    ini(idx).setTo = itm.Checked
                    idx += 1
                Case "Map Buttons"
                    ini(idx) = New setting
                    ini(idx).group = "OEMizer"
                    ini(idx).name = "Buttons"
                    ini(idx).setTo = itm.Checked
                    idx += 1
                Case "Messaging"
                    ini(idx) = New setting
                    ini(idx).group = "OEMizer"
                    ini(idx).name = "Messaging"
                    ini(idx).setTo = itm.Checked
                    idx += 1
                Case "Bluetooth & Beam"
                    ini(idx) = New setting
                    ini(idx).group = "OEMizer"
                    ini(idx).name = "BTnBeam"
                    ini(idx).setTo = itm.Checked
                    idx += 1
                Case "Phone & Data"
                    ini(idx) = New setting
                    ini(idx).group = "OEMizer"
                    ini(idx).name = "Phone"
                    ini(idx).setTo = itm.Checked
                    idx += 1
                Case "Internet & PIE"
                    ini(idx) = New setting
                    ini(idx).group = "OEMizer"
                    ini(idx).name = "Internet"
                    ini(idx).setTo = itm.Checked
                    idx += 1
                Case "Power"
                    ini(idx) = New setting
                    ini(idx).group = "OEMizer"
                    ini(idx).name = "Power"
                    ini(idx).setTo = itm.Checked
                    idx += 1

            End Select
        Next

        ' AlwaysSave takes the slot after the last page entry, so it is written last in the
        ' OEMizer section.
        ini(idx) = New setting
        ini(idx).setTo = Form1.AlwaysSaveSettingsOnExitToolStripMenuItem.Checked
        ini(idx).name = "AlwaysSave"
        ini(idx).group = "OEMizer"
        Dim outfile As New StreamWriter("OEMizer.ini", False)
        Dim cur As String = ""
        ' A group header, preceded by a blank line, is written whenever an entry's group differs
        ' from the previous entry's, and values are wrapped in quotes. Example: a checked box
        ' writes setBTJointStereo = "True".
        For Each var In ini
            If Not var Is Nothing Then
                If var.group <> cur Then
                    cur = var.group
                    outfile.WriteLine(Chr(13) + Chr(10) + "[" + var.group + "]")
                End If
                outfile.WriteLine(var.name + " = """ + var.setTo + """")
            End If
        Next
        ' Each sound is saved by list position and file, for example Sound = "3:file", so that
        ' parseIni can restore column 1 of the same row.
        Dim outstring As String = Chr(13) + Chr(10) + "[SoundEvents]" + Chr(13) + Chr(10)
        For Each itm As ListViewItem In Form1.soundList.Items
            outstring = outstring & "Sound = """ & itm.Index & ":" & itm.SubItems(1).Text & """" + Chr(13) + Chr(10)
        Next
        outfile.WriteLine(outstring)
        outfile.Close()
    End Sub

    ''' <summary>
    ''' Reads OEMizer.ini into the shared settings array and then applies each entry. OEMizer
    ''' entries set the page check boxes and AlwaysSave, and SoundEvents entries set sound files by
    ''' row. Every other entry is matched to a control by name inside the panel whose Tag equals the
    ''' entry's group. If the file is missing, the form is left unchanged.
    ''' </summary>
    Public Sub parseIni()
        If Not File.Exists("OEMizer.ini") Then
            Exit Sub
        End If
        Dim idx As Integer = 0
        Dim ctlname As String
        ctlname = ""
        Dim actltype As Object

        Dim infile As New StreamReader("OEMizer.ini")
        Dim curgroup As String = ""
        While Not infile.EndOfStream
            ctlname = infile.ReadLine
            ' A line containing a space is a setting: the name runs up to the first space, and the
            ' value follows the first " = " with every double quote removed. Any other line
            ' becomes the current group once its brackets are stripped, so a blank line sets the
            ' group to empty until the next header.
            If ctlname.Contains(" ") Then 'skip all the blank lines
                settings(idx) = New setting
                settings(idx).name = ctlname.Substring(0, ctlname.IndexOf(" "))
                settings(idx).group = curgroup
                settings(idx).setTo = ctlname.Substring(ctlname.IndexOf(" = ") + 3).Replace("""", "")
                idx += 1
            Else
                curgroup = ctlname.Replace("[", "").Replace("]", "")
            End If
        End While

        infile.Close()
        'Handling special case for Form1 vars not in scc panels
        For Each var In settings
            If Not var Is Nothing Then
                If var.group = "OEMizer" Then

                    Select Case (var.name)
                        Case "AlwaysSave"
                            ' setTo is a String, so assigning it to Checked converts the text True
                            ' or False to a Boolean; any other text throws.
                            Form1.AlwaysSaveSettingsOnExitToolStripMenuItem.Checked = var.setTo
                        Case "Autorun"
                            Form1.navPanel.Items(0).Checked = var.setTo
                        Case "Power"
                            Form1.navPanel.Items(10).Checked = var.setTo
                        Case "Today"
                            Form1.navPanel.Items(3).Checked = var.setTo
                        Case "Phone"
                            Form1.navPanel.Items(7).Checked = var.setTo
                        Case "Buttons"
                            Form1.navPanel.Items(5).Checked = var.setTo
                        Case "Calibration"
                            Form1.navPanel.Items(1).Checked = var.setTo
                        Case "Internet"
                            Form1.navPanel.Items(9).Checked = var.setTo
                        Case "Messaging"
                            Form1.navPanel.Items(8).Checked = var.setTo
                        Case "Sounds"
                            Form1.navPanel.Items(4).Checked = var.setTo
                        Case "BTnBeam"
                            Form1.navPanel.Items(6).Checked = var.setTo
                        Case "Owner"
                            Form1.navPanel.Items(2).Checked = var.setTo
                        Case "Files"
                            Form1.navPanel.Items(12).Checked = var.setTo
                        Case "RegEntries"
                            Form1.navPanel.Items(13).Checked = var.setTo
                    End Select
                ElseIf var.group = "SoundEvents" Then
                    Select Case (var.name)
                        Case "Sound"
                            ' Only values that contain a colon are applied. The part before the
                            ' first colon is the row index, and the part up to any second colon is
                            ' the sound file. An index beyond the end of the list throws.
                            If var.setTo.Split(":").Length > 1 Then
                                Dim index As Integer = CInt(var.setTo.Split(":")(0))
                                Dim soundString As String = var.setTo.Split(":")(1)
                                Form1.soundList.Items(index).SubItems(1).Text = soundString
                            End If


                    End Select
                Else
                    ' Every panel is searched for each entry, and a control is set only when both
                    ' its name and its panel's Tag match the entry.
                    For Each ctl2 In Form1.SplitContainer2.Panel2.Controls
                        If ctl2.GetType Is GetType(Panel) Then
                            actltype = ctl2
                            For Each ctl In ctl2.Controls
                                ctlname = actltype.tag
                                If (ctl.name = var.name) And (var.group = ctlname) Then
                                    If ctl.GetType Is GetType(TrackBar) Then
                                        ' The stored text is converted to the track bar's integer
                                        ' Value, and a value outside the bar's range throws.
                                        ctl.value = var.setTo
                                        idx = idx + 1
                                    ElseIf ctl.GetType Is GetType(ComboBox) Or ctl.GetType Is GetType(TextBox) Then
                                        If ctl.GetType Is GetType(TextBox) Then
                                            If ctl.multiline = True Then
                                                ' The stored hex is split at commas, and HexToString
                                                ' decodes each pair into one character. The result
                                                ' is appended to the text the box already holds
                                                ' rather than replacing it.
                                                For Each ln In Split(var.setTo, ",")
                                                    ctl.Text = ctl.Text & HexToString(ln)
                                                Next
                                            Else
                                                ctl.text = (var.setTo)
                                            End If
                                        Else
                                            ctl.text = (var.setTo)
                                        End If
                                        idx = idx + 1
                                    ElseIf ctl.GetType Is GetType(CheckBox) Then
                                        ctl.checked = (var.setTo)
                                        idx = idx + 1
                                    End If
                                End If


                            Next

                        End If
                    Next
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' One saved entry: the control or page name, the value as text, and the INI section it belongs
    ''' to. saveSettings and parseIni keep every value as a string and rely on conversion when
    ''' applying it.
    ''' </summary>
    Class setting
        Public name As String
        Public setTo As String
        Public group As String
    End Class
    ''' <summary>
    ''' Entries read by parseIni: 1001 slots, filled from index 0 in file order.
    ''' </summary>
    Public settings(1000) As setting

    Public mode As String = "Full"

    ''' <summary>
    ''' Appends a line to the status box and scrolls to it. Application.DoEvents then handles
    ''' pending window messages, so the text appears during a long build, but clicks and other
    ''' events can also run in the middle of the build.
    ''' </summary>
    Public Sub writeToStatus(ByVal inString As String)
        Form1.oemstatus.AppendText(inString + vbCrLf)
        Form1.oemstatus.ScrollToCaret()
        Application.DoEvents()
    End Sub


End Module
