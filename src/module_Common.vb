''' <summary>
''' Holds shared state and helpers for exchanging fixed 266-byte frames with a device over
''' MainScreen.SerialPort1 and for turning its event-log frames into saved records. Outgoing frames
''' are zeroed arrays that attachHeader fills with a header and getCheckSum closes with a checksum,
''' and they are written only after PortStatus has opened the port. Received characters collect in
''' serial_buffer; validPacket cuts one frame from its front, and resetSerialBuffer drops that frame
''' once it has been handled. parseELData decodes event frames into EL_Data_All, resetEventLogs
''' blanks those entries, and saveEventLogs writes them as CSV lines through writeInTextFile, whose
''' target file depends on the blnStart and blnWrite flags. Failures go to ErrorProcedure, serial
''' error 57 goes to comportErr, and get_Config_Values reads and updates a small XML settings file.
''' </summary>
Module module_Common

    ''' <summary>
    ''' sDate and sTime receive the date and time text that writeInTextFile puts into a new
    ''' diagnostic file name.
    ''' </summary>
    Friend sDate As String
    Friend sTxtFileName As String
    ''' <summary>
    ''' sPath is the full path that writeInTextFile appends to. It is sSelectedPath followed
    ''' directly by the file name, so sSelectedPath must end with a separator.
    ''' </summary>
    Friend sPath As String
    ''' <summary>
    ''' Remembers the file name chosen by the last naming pass in writeInTextFile, so that later
    ''' writes go to the same file.
    ''' </summary>
    Friend sTempFileName As String
    Friend sTime As String
    ''' <summary>
    ''' Folder prefix for log files; writeInTextFile creates this folder when it is missing.
    ''' </summary>
    Friend sSelectedPath As String
    Friend sTextFileData As String
    Friend commRequestMode As Boolean
    Friend commRequestCode As Integer
    Friend commResponseCode As Integer
    Friend myDocumentsPath As String
    Friend PritalioFilesPath As String
    ''' <summary>
    ''' blnStart and blnWrite must both be True for writeInTextFile to pick a new file name. It then
    ''' clears blnWrite, so a name is chosen once until the flag is set again.
    ''' </summary>
    Friend blnStart As Boolean
    Friend blnStop As Boolean
    Friend blnWrite As Boolean
    Friend frame_number As Integer
    Friend packet_number As Integer

    ''' <summary>
    ''' Every frame starts with this byte, which is the character U in the single-byte text held by
    ''' serial_buffer; validPacket looks for a U before it tries to decode anything.
    ''' </summary>
    Friend Const packetHeaderByte As Integer = &H55
    ''' <summary>
    ''' These two bytes are packetLength split into high and low parts: 0x01 * 256 + 0x0A = 266.
    ''' </summary>
    Friend Const packetLengthByte1 As Integer = &H1
    Friend Const packetLengthByte2 As Integer = &HA
    ''' <summary>
    ''' 266 bytes = 6 header bytes written by attachHeader + 256 payload bytes + 4 checksum bytes at
    ''' the end, which are the four that isChecksumOK compares.
    ''' </summary>
    Friend Const packetLength As Integer = 266
    Friend Const PayLoadLength As Integer = 256

    ''' <summary>
    ''' These request codes go in the second frame byte. None of them falls in a range that
    ''' validPacket accepts as an incoming command.
    ''' </summary>
    Friend Const startEventLog As Integer = &H40
    Friend Const startDataLog As Integer = &H41
    Friend Const stopDataLog As Integer = &H42
    ''' <summary>
    ''' validPacket accepts the whole block from responseEventLog to responseRealTime_ELData, 0x60
    ''' through 0x63, as incoming commands.
    ''' </summary>
    Friend Const responseEventLog As Integer = &H60
    Friend Const responseEndofEventLog As Integer = &H61
    Friend Const responseRealTime_CMData As Integer = &H62
    Friend Const responseRealTime_ELData As Integer = &H63
    ''' <summary>
    ''' validPacket accepts incoming commands from 0x00 through 0x3F; all of the acknowledge codes
    ''' below fall inside this range.
    ''' </summary>
    Friend Const responseCommandStartno As Integer = &H0
    Friend Const responseCommandEndno As Integer = &H3F

    ''' <summary>
    ''' handleNACKs switches on these codes. Besides the single values, it treats 5 (NFAckno1 +
    ''' NFAckno4) and 6 (NFAckno2 + NFAckno4) as cases of their own.
    ''' </summary>
    Friend Const PAckno As Integer = &H0
    Friend Const NFAckno1 As Integer = &H1
    Friend Const NFAckno2 As Integer = &H2
    Friend Const NFAckno3 As Integer = &H3
    Friend Const NFAckno4 As Integer = &H4
    Friend Const NFAcknoRes As Integer = &HA
    Friend Const FAckno1 As Integer = &HB
    Friend Const FAckno2 As Integer = &HC
    Friend Const FAcknoRes As Integer = &H14
    ''' <summary>
    ''' Texts for the non-fatal codes. handleNACKs joins them with the hint lines further down and
    ''' with the name of the operation that was refused.
    ''' </summary>
    Friend Const NFAck1 As String = "Checksum error"
    Friend Const NFAck2 As String = "System busy"
    Friend Const NFAck3 As String = "Invalid data (Example – Data out of bounds)"
    Friend Const NFAck4 As String = "Write Enable Switch in Off position"
    Friend Const NFAck5 As String = "Unauthorized Access"
    Friend Const NFAck6 As String = "System Disabled"
    Friend Const NFAckOther As String = "Unknown Non-Fatal Error"
    Friend Const busyMessage As String = " is currently busy and is unavailable for "
    Friend Const switchOnMessage As String = "Turn the Write Enable switch On and then Re-start"
    Friend Const invalidAccessOnMessage As String = "Set access to Engineer level and then Re-start"
    Friend Const systemDisabledMessage As String = "Enable the system and then Re-start"
    Friend Const systemBusyMessage As String = "Cannot perform this operation. Try again later."

    ''' <summary>
    ''' Texts for the fatal codes; handleNACKs appends fatalMessage to the first two.
    ''' </summary>
    Friend Const FAck1 As String = "General Fatal failure"
    Friend Const FAck2 As String = "Memory corrupt"
    Friend Const FAckOther As String = "Unknown Fatal Error"
    Friend Const fatalMessage As String = " Reset SRP and try again. If the problem persists then contact Distributor or Evlaren Product support."

    Friend Const InputMaxNo As Integer = 5
    Friend Const OutputMaxNo As Integer = 3
    Friend Const ZoneMaxNo As Integer = 4
    Friend Const RelayMaxNo As Integer = 4
    Friend Const RSIMaxNo As Integer = 8
    Friend Const NicknameMaxLen As Integer = 15
    Friend Const LCDLineMaxLen As Integer = 21
    Friend Const UserMaxNo As Integer = 4
    Friend Const PatternMaxNo As Integer = 16
    ''' <summary>
    ''' Together these give an inclusive range of the kind checkValue tests: 9999 passes and 10000
    ''' fails.
    ''' </summary>
    Friend Const PatternTimeMin As Integer = 0
    Friend Const PatternTimeMax As Integer = 9999
    Friend Const MaxEvents As Integer = 61184 'Maximum events sent in one event log data.
    Friend Const Header1 = "Serial No."
    Friend Const Header2 = "Event Date"
    Friend Const Header3 = "Event Time"
    Friend Const Header4 = "Event Set/Clear"
    Friend Const Header5 = "Event Type"
    Friend Const Header6 = "Event Source"
    Friend Const Header7 = "Event Index"
    Friend Const Header8 = "Event Description"
    Friend Const Header9 = "Power Measurement"
    Friend Const Header10 = "Monitored Ouput Impedance"
    Friend Const Header11 = "Monitored Input Impedance"
    Friend Const Header12 = "Zone Voltage"
    Friend Const Header13 = "Zone Current"
    ''' <summary>
    ''' Separator that saveEventLogs puts between CSV columns.
    ''' </summary>
    Friend Const fS = ","
    ''' <summary>
    ''' Ranges are inclusive. validPacket accepts only the send class range as an incoming command.
    ''' </summary>
    Friend Const writeClassStartNo = &H81
    Friend Const writeClassEndNo = &H8D
    Friend Const readClassStartNo = &H80
    Friend Const readClassEndNo = &H8C
    Friend Const sendClassStartNo = &HA0
    Friend Const sendClassEndNo = &HA6

    ''' <summary>
    ''' Set by handleNACKs to the text to show for the most recent negative acknowledge.
    ''' </summary>
    Friend nackMessage As String = ""
    Friend selectedEventLogFile As String = ""
    Friend ELno As Integer = 0

    ''' <summary>
    ''' Holds the received characters. validPacket and resetSerialBuffer call ToString on it, so it
    ''' must hold a value before either of them runs; otherwise the call raises and goes to their
    ''' error handler.
    ''' </summary>
    Friend serial_buffer As Object = Nothing
    ''' <summary>
    ''' 256 entries, indexes 0 to 255, one per payload byte.
    ''' </summary>
    Friend clsEL_Data(PayLoadLength - 1) As String
    Friend clsCM_Data(PayLoadLength - 1) As String

    ''' <summary>
    ''' Starts at MaxEvents. parseELData overwrites it with the total event count read from bytes 8
    ''' and 9 of each event frame.
    ''' </summary>
    Friend expectedEvents As Integer = MaxEvents

    ''' <summary>
    ''' writeInTextFile adds a date, a time and logFileExtension only when it falls back to
    ''' DiagnosticFileName. A name passed in, such as EventFileName, is used exactly as given.
    ''' </summary>
    Friend DiagnosticFileName As String = "Pritalio SRP Diagnostic Log"
    Friend EventFileName As String = "Pritalio SRP Event Log"
    Friend CurrentEventFileName As String = ""
    Friend logFileExtension As String = ".csv"
    Friend logFileTitle As String = ""

    ''' <summary>
    ''' Starts with a single element at index 0. parseELData writes the element at eventNo, so the
    ''' array must already reach that index.
    ''' </summary>
    Friend EL_Data_All(0) As EventLogData
    ''' <summary>
    ''' The member names, in this order, become the columns of the EventLog table built by
    ''' CreateEventLogDatabase, so renaming, adding or reordering members changes that table.
    ''' </summary>
    Public Enum EventLogTable
        Event_LogSrNo
        Event_Date
        Event_Time
        Event_Index
        Event_Type
        Source_Port
        Event_Type_Seqeunce_Num
        Event_Set_Cleared
        ADC_Value
        Extrapolated_Value
        Event_Desc
        SiteName
        PanelNo
        PanelName
    End Enum
    ''' <summary>
    ''' One decoded event, with every field kept as text. parseELData fills it from fixed byte
    ''' offsets, and resetEventLogs puts back the blank values.
    ''' </summary>
    Friend Structure EventLogData
        Dim Event_Number As String
        Dim Total_Event_Count As String
        Dim Set_Clear_Flag As String
        Dim Event_Type As String
        Dim Source_Port As String
        Dim Event_Index As String
        Dim Event_Type_Seqeunce_Num As String
        Dim Event_Timestamp_Hour As String
        Dim Event_Timestamp_Minute As String
        Dim Event_Timestamp_Second As String
        Dim Event_Timestamp_Weekday As String
        Dim Event_Timestamp_Month As String
        Dim Event_Timestamp_Date As String
        Dim Event_Timestamp_Year As String
        Dim Event_Description As String
    End Structure

    ''' <summary>
    ''' ProcName is appended straight after ErrMsg with no separator, so any spacing must come from
    ''' the caller.
    ''' </summary>
    Friend Sub validateErrorMsg(ByVal ErrMsg As String, Optional ByVal ProcName As String = "")
        MessageBox.Show(ErrMsg & ProcName, "Pritalio SRP OSP", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    Friend Function CreateEventLogDatabase(ByVal sEventLogPath As String) As Boolean
        ' Starts as False; only a completed CREATE TABLE sets it to True.
        CreateEventLogDatabase = False
        Dim sDate As String
        Dim sTime As String
        Dim sFileName As String
        Dim oCatalog As ADOX.Catalog
        Dim strColumnName As String
        Dim CmdObj As OleDb.OleDbCommand
        Dim ConObj As OleDb.OleDbConnection

        On Error GoTo L0
        ' The new file is named from the current day-month-year and hours-minutes-seconds, with hh
        ' as the 12-hour form, followed by .mdb.
        sDate = Format(Now(), "dd-MMM-yyyy")
        sTime = Format(Now(), "hh-mm-ss")
        sFileName = sDate & " " & sTime & ".mdb"
        ' The argument is replaced here. The folder is selected_site_path without its last four
        ' characters, so "X\Site1.abc" gives "X\Site1\" followed by the new file name.
        sEventLogPath = Mid(selected_site_path, 1, Len(selected_site_path) - 4) & "\" & sFileName
        oCatalog = New ADOX.Catalog
        ' ADOX creates the empty database file before any connection to it is opened.
        oCatalog.Create("Provider=Microsoft.Jet.OLEDB.4.0;Data Source='" & sEventLogPath & "';Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        ConObj = New OleDb.OleDbConnection
        CmdObj = New OleDb.OleDbCommand
        ' On failure, OpenDatabaseConn has already shown a message; the function then returns
        ' False and the empty file stays on disk.
        If OpenDatabaseConn(ConObj, sEventLogPath) = False Then
            Exit Function
        End If
        CmdObj.Connection = ConObj
        ' The key column is written first, so the loop below skips Event_LogSrNo to avoid
        ' declaring it twice.
        CmdObj.CommandText = "CREATE TABLE EventLog(Event_LogSrNo INT PRIMARY KEY"
        ' Enum names come back in declaration order, so the statement becomes
        ' EventLog(Event_LogSrNo INT PRIMARY KEY,Event_Date Date,Event_Time Date,Event_Index
        ' Text(50), … ,PanelName Text(50)).
        For Each strColumnName In [Enum].GetNames(GetType(EventLogTable))
            If strColumnName = "Event_LogSrNo" Then
                CmdObj.CommandText = CmdObj.CommandText
            ElseIf strColumnName = "Event_Date" Or strColumnName = "Event_Time" Then
                CmdObj.CommandText = CmdObj.CommandText & "," & strColumnName & " Date"
            Else
                CmdObj.CommandText = CmdObj.CommandText & "," & strColumnName & " Text(50)"
            End If
        Next
        CmdObj.CommandText = CmdObj.CommandText & ")"
        CmdObj.ExecuteNonQuery()
        CreateEventLogDatabase = True
        ConObj.Close()
        Exit Function
L0:
        ' Any failure above, including Catalog.Create, lands here, and the function still returns
        ' False.
        ErrorProcedure(Err(), "CreateEventLogDatabase", Erl(), "ModConnection")
        Exit Function
    End Function


#Region "Communication"
    Friend Function get_logger_request_frame(ByVal frameno As Integer, Optional ByVal packetNumber As Integer = 1) As Byte()

        'totalPacket total no of packets
        ''''''''''''''''''''''''''''''''''''
        ' Description: Creates an array of packetLength bytes
        '              Attaches the header and the checksum
        ' Parameters:  Yes
        ' Returns:     Array of packetLength bytes
        '''''''''''''''''''''''''''''''''''
        Dim totalPacket As Integer = 1
        ' A new byte array is all zeros, so the payload stays zero and only the header and
        ' checksum bytes are set.
        get_logger_request_frame = New Byte(packetLength - 1) {}
        On Error GoTo L0
        ' attachHeader fills the array in place through ByRef, so its return value is not needed.
        ' frameno becomes the command byte, marked as packet packetNumber of totalPacket, which
        ' stays 1.
        attachHeader(get_logger_request_frame, frameno, packetNumber, totalPacket)
        ' The checksum goes into the last bytes of the same array.
        get_logger_request_frame = getCheckSum(get_logger_request_frame)
        Exit Function
L0:
        ErrorProcedure(Err(), "Send Logger Request Frame", Erl(), "Common Module")
        ' Callers receive Nothing when building the frame fails.
        Return Nothing
    End Function
    Friend Sub send_response_frame(ByVal responseCode As Integer)

        'totalPacket total no of packets
        ''''''''''''''''''''''''''''''''''''
        ' Description: Creates an array of packetLength bytes
        '              Attaches the header and the checksum and sends it
        ' Parameters:  Yes
        '''''''''''''''''''''''''''''''''''
        Dim write_frame() As Byte
        On Error GoTo L0
        Dim totalPacket As Integer = 1
        write_frame = New Byte(packetLength - 1) {}
        ' responseCode becomes the command byte of a frame marked packet 1 of 1, with an all-zero
        ' payload.
        attachHeader(write_frame, responseCode, 1, 1)
        write_frame = getCheckSum(write_frame)
        ' Writes the whole 266-byte frame; the port must already be open, which PortStatus
        ' arranges.
        MainScreen.SerialPort1.Write(write_frame, 0, write_frame.Length)
        Exit Sub
L0:
        ' Error 57 goes to comportErr, which shows an escalating cable message and clears the port
        ' list. Other errors get the generic report.
        If Err.Number = 57 Then
            comportErr()
        Else
            ErrorProcedure(Err(), "Send Logger Response Frame", Erl(), "Common Module")
        End If
        Exit Sub
    End Sub
    Friend Function PortStatus(ByVal sAction As String, ByVal ipPortNumber As Integer, ByRef sBaudrate As Integer) As Boolean

        'PortStatus         View the current status of COM port.
        '                   Set the paramcters
        ''''''''''''''''''''''''''''''''''''
        ' Description:      PortStatus    : It is used to check the Com port status i.e. open or closed.
        '                  open or closed. It also closes port after use
        ''''''''''''''''''''''''''''''''''''
        PortStatus = False
        ' Resume Next lets every statement run even after one fails. The result is therefore
        ' decided by the Err check at the end, which turns any failure into False.
        On Error Resume Next

        If sAction = "Open" Then
            ' When the port is already open, its current name, baud rate and encoding are kept and
            ' True is returned.
            If MainScreen.SerialPort1.IsOpen = False Then

                ' The port name is COM followed by the number, so 3 gives COM3.
                MainScreen.SerialPort1.PortName = "COM" & ipPortNumber
                MainScreen.SerialPort1.BaudRate = sBaudrate
                ' SerialPort uses this encoding for text reads and writes. validPacket turns
                ' buffered characters back into bytes with Asc, so the two conversions must stay
                ' matched.
                MainScreen.SerialPort1.Encoding = System.Text.Encoding.GetEncoding(Globalization.CultureInfo.CurrentCulture.TextInfo.ANSICodePage)
                MainScreen.SerialPort1.Parity = IO.Ports.Parity.None
                MainScreen.SerialPort1.Open()
                PortStatus = True
            Else
                PortStatus = True
            End If
        End If
        ' Close returns True only when there was an open port to close. An action other than Open
        ' or Close returns False.
        If sAction = "Close" Then
            If MainScreen.SerialPort1.IsOpen = True Then
                MainScreen.SerialPort1.Close()
                PortStatus = True
            Else
                PortStatus = False
            End If
        End If
        If Err.Number <> 0 Then
            If Err.Number = 8002 Then ''8002='There was a problem setting the State of the Com Port. Port does not exist (-2147467259).
                MsgBox("COM Port not selected.", MsgBoxStyle.Critical, "Pritalio SRP OSP")
            ElseIf Err.Number = 8005 Then ''Assigned port not avilable
                MsgBox("Assigned port not available.", MsgBoxStyle.Critical, "Pritalio SRP OSP")
            ElseIf Err.Number = 8015 Then ''unplugged
                MsgBox("Please reconnect the port.", MsgBoxStyle.Critical, "Pritalio SRP OSP")
            ElseIf Err.Number = 57 Then ''hold on while device resets
                comportErr()
            ElseIf Err.Number = 5 Then ''Access Denied error when com is already in use
                MsgBox("COM" & ipPortNumber & " in use by another process.", MsgBoxStyle.Critical, "Pritalio SRP OSP")
            Else
                ' Error numbers without a message of their own fall through to the generic
                ' ErrorProcedure report, and the function returns False.
                GoTo L0
            End If
            PortStatus = False
            Exit Function
        End If
        Exit Function
L0:
        ErrorProcedure(Err(), "PortStatus", Erl(), "Communication")
        PortStatus = False
    End Function
    Friend Function getNumTextfromBytes(ByRef convertBytes() As Byte, ByVal startpos As Integer, ByVal noOfBytes As Integer) As Long
        'Converts selected byte array to number
        ''''''''''''''''''''''''''''''''''''
        ' Description: Convert the selected bytes of the array to a number
        ' Parameters : convertBytes As Byte()
        '            startpos As Integer
        '            noOfBytes As Integer
        ' Returns    : Long
        '''''''''''''''''''''''''''''''''''
        Dim i As Integer
        Dim ConvertedStr As String
        Dim convertedNum As Long = -1
        On Error GoTo L0
        ConvertedStr = ""
        ' The loop runs from startpos to noOfBytes inclusive, so noOfBytes acts as the last index;
        ' parseELData passes 6 and 7 to read two bytes.
        For i = startpos To noOfBytes
            ' Each byte becomes two hex digits, most significant first, so 0x01 then 0x2C gives
            ' 012C, which parses to 300.
            ConvertedStr = ConvertedStr & Hex(convertBytes(i)).PadLeft(2, "0")
        Next
        ' When startpos is past noOfBytes the text stays empty and -1 is returned, the same value
        ' that errors return.
        If ConvertedStr.Trim.Length <> 0 Then
            convertedNum = Convert.ToInt64(ConvertedStr, 16)
        End If
        getNumTextfromBytes = convertedNum
        Exit Function
L0:
        ErrorProcedure(Err(), "getNumTextfromByts", Erl(), "Communication Module")
        getNumTextfromBytes = -1
        Exit Function
    End Function
    Friend Function convertBytesToNumText(ByVal convertBytes() As Byte) As Long
        'Converts source byte array to number
        ''''''''''''''''''''''''''''''''''''
        ' Description: Convert the byte array to a number
        ' Parameters : convertBytes As Byte()
        ' Returns    : Long
        '''''''''''''''''''''''''''''''''''
        Dim i As Integer
        Dim ConvertedStr As String
        Dim convertedNum As Long = -1
        On Error GoTo L0
        ConvertedStr = ""
        ' Reads the whole array big-endian in the same way as getNumTextfromBytes, so {0x00, 0x01,
        ' 0x00} gives 000100, which is 256. An empty array returns -1.
        For i = 0 To convertBytes.Length - 1
            ConvertedStr = ConvertedStr & Hex(convertBytes(i)).PadLeft(2, "0")
        Next
        If ConvertedStr.Trim.Length <> 0 Then
            convertedNum = Convert.ToInt64(ConvertedStr, 16)
        End If
        convertBytesToNumText = convertedNum
        Exit Function
L0:
        ErrorProcedure(Err(), "convertNumToBytes", Erl(), "Communication Module")
        convertBytesToNumText = -1
        Exit Function
    End Function
    Friend Function convertByteToNum(ByVal ByteValue As Byte) As Integer
        'Converts source byte to number
        ''''''''''''''''''''''''''''''''''''
        ' Description: Convert Byte to number
        ' Parameters : ByteValue As Byte
        ' Returns    : Integer
        '''''''''''''''''''''''''''''''''''
        Dim i As Integer
        Dim ConvertedStr As String
        Dim convertedNum As Integer = 0
        On Error GoTo L0
        ConvertedStr = Hex(ByteValue)
        convertByteToNum = convertedNum
        Exit Function
L0:
        ErrorProcedure(Err(), "convertNumToBytes", Erl(), "Communication Module")
        convertByteToNum = -1
        Exit Function
    End Function
    Friend Function convertNumToBytes(ByVal NumValue As Long, ByVal NumOfBytes As Integer) As String()
        'Converts source number to byte array
        ''''''''''''''''''''''''''''''''''''
        ' Description: Convert the number to predesignated byte array
        ' Parameters : NumValue As Long
        '            NumOfBytes As Integer
        ' Returns    : String()
        '''''''''''''''''''''''''''''''''''
        Dim i As Integer
        ' Each entry is decimal text for one base-256 digit. The loop always writes index 1, so
        ' NumOfBytes must be at least 2; with 1 the write fails and Nothing is returned.
        Dim ConvertedByte(NumOfBytes - 1) As String
        Dim CalcNumber As Long
        On Error GoTo L0
        i = 0
        CalcNumber = NumValue
        ' Splits NumValue into base-256 digits, lowest first. For 300, index 0 gets 44, and after
        ' 300 / 256 is cut to 1, index 1 gets 01.
        Do
            If (CalcNumber Mod 256) <= &HFF Then
                ConvertedByte(i) = Fix(CalcNumber Mod 256).ToString.Trim.PadLeft(2, "0")
            End If
            i = i + 1
            CalcNumber = CInt(Fix(CalcNumber / 256))
            If CalcNumber < 256 Then ConvertedByte(i) = CalcNumber.ToString.PadLeft(2, "0")
        Loop Until CalcNumber < 256
        For i = 0 To ConvertedByte.Length - 1
            ' Unfilled entries and "00" both become "0", while other one-digit values keep their
            ' leading zero, such as "01".
            If ConvertedByte(i) Is Nothing Or ConvertedByte(i) = "00" Then
                ConvertedByte(i) = "0"
            End If
        Next
        ' Reversed so the highest digit comes first: 300 with NumOfBytes 3 returns {"0", "01",
        ' "44"}.
        Array.Reverse(ConvertedByte)
        convertNumToBytes = ConvertedByte
        Exit Function
L0:
        ErrorProcedure(Err(), "convertNumToBytes", Erl(), "Communication Module")
        convertNumToBytes = Nothing
        Exit Function
    End Function
    Friend Function getCheckSum(ByRef frame() As Byte) As Byte()
        'It is used to calculate the checksum of a frame. 
        ''''''''''''''''''''''''''''''''''''
        ' Description: getCheckSum    : It is used to calculate the checksum of a frame
        '                               and to write it into the last bytes of the frame.
        ''''''''''''''''''''''''''''''''''''
        Dim i As Integer = 1
        Dim lngcheckSUm As Long = 0
        On Error GoTo L0
        ' UBound(frame) - 3 is Length - 4, so the sum covers bytes 0 through Length - 4, which is
        ' indexes 0 to 262 for a 266-byte frame.
        For i = 0 To UBound(frame) - 3
            lngcheckSUm = lngcheckSUm + frame(i)
        Next

        i = 1
        ' Writes the sum as base-256 digits from the last byte backwards. A sum of 300 puts 44
        ' (0x2C) in the last byte and 1 in the byte before it, then stops. Sums of 65536 or more
        ' take a third byte, and bytes beyond the highest digit keep whatever they held.
        Do
            If (lngcheckSUm Mod 256) <= &HFF Then
                frame(frame.Length - i) = Fix(lngcheckSUm Mod 256)
            End If
            i = i + 1
            lngcheckSUm = CInt(Fix(lngcheckSUm / 256))
            If lngcheckSUm < 256 Then frame(frame.Length - i) = lngcheckSUm
        Loop Until lngcheckSUm < 256
        ' The frame is changed in place and also returned, so callers may use either.
        getCheckSum = frame
        Exit Function
L0:
        ErrorProcedure(Err(), "getCheckSum", Erl(), "Communication Module")
        getCheckSum = frame
    End Function
    ''' <summary>
    ''' Two-byte form over bytes 0 through Length - 4: high byte = sum \ 256, low byte = sum mod 256.
    ''' 300 gives 0x01, 0x2C. A sum above 65535 no longer fits the high byte
    ''' and ends in an error.
    ''' </summary>
    Friend Function getCheckSum_old(ByRef frame() As Byte) As Byte()
        'It is used to calculate the checksum of a frame. 
        ''''''''''''''''''''''''''''''''''''
        ' Description: getCheckSum_old    : It is used to calculate the checksum of a frame
        '                                   and to write it into the last two bytes of the frame.
        ''''''''''''''''''''''''''''''''''''
        Dim i As Integer
        Dim lngcheckSUm As Integer = 0
        On Error GoTo L0
        ' Sums the same byte range as getCheckSum.
        For i = 0 To UBound(frame) - 3
            lngcheckSUm = lngcheckSUm + frame(i)
        Next
        frame(frame.Length - 2) = Fix(lngcheckSUm / 256)
        frame(frame.Length - 1) = Fix(lngcheckSUm Mod 256)
        getCheckSum_old = frame
        Exit Function
L0:
        ErrorProcedure(Err(), "getCheckSum", Erl(), "Communication Module")
        getCheckSum_old = frame
    End Function
    Friend Function isChecksumOK(ByVal dataArray() As Byte) As Boolean
        'Calculates checksum of supplied array and compares with attached last four bytes 
        ''''''''''''''''''''''''''''''''''''
        ' Description: Verifies if the there is any error by checksum comparison
        ' Parameters : dataArray As Byte()
        ' Returns    : Boolean
        '''''''''''''''''''''''''''''''''''
        Dim checkSUmOk(3) As Byte
        On Error GoTo L0
        ' The four received checksum bytes are copied before getCheckSum rewrites that area. The
        ' array is shared with the caller even though it is passed ByVal, so the caller's frame
        ' ends up holding the recomputed bytes.
        checkSUmOk(0) = dataArray(dataArray.Length - 4)
        checkSUmOk(1) = dataArray(dataArray.Length - 3)
        checkSUmOk(2) = dataArray(dataArray.Length - 2)
        checkSUmOk(3) = dataArray(dataArray.Length - 1)
        dataArray = getCheckSum(dataArray)
        ' A frame passes only when all four saved bytes equal the bytes at those positions after
        ' recomputation.
        If checkSUmOk(0) = dataArray(dataArray.Length - 4) And checkSUmOk(1) = dataArray(dataArray.Length - 3) And checkSUmOk(2) = dataArray(dataArray.Length - 2) And checkSUmOk(3) = dataArray(dataArray.Length - 1) Then
            Return True
        Else
            Return False
        End If
L0:
        ErrorProcedure(Err(), "getCheckSum", Erl(), "Communication Module")
        Return False
    End Function
    Friend Function CalculateRecdCheckSum(ByVal checkSumArray() As Byte, ByVal iRecdChkSumMSBValue As Integer, _
                                          ByVal iRecdChkSumLSBValue As Integer) As Boolean
        Dim checkSum As Integer = 0
        Dim i As Integer = 1
        ' Sums indexes 1 through UBound - 2, skipping the first byte and the last two, and then
        ' keeps the sum modulo 256.
        For i = 1 To UBound(checkSumArray) - 2
            checkSum = checkSum + checkSumArray(i)
        Next
        checkSum = checkSum Mod 256
        Dim ichksumValueLSB As Integer
        ichksumValueLSB = 0
        Dim ichksumValueMSB As Integer
        ichksumValueMSB = 0
        ' The byte is split into its high and low hex digits, and each digit becomes that digit's
        ' character code. A sum of 0x3C gives 51 for 3 and 67 for C, which are compared with the
        ' two received values.
        ichksumValueMSB = checkSum \ 16
        ichksumValueMSB = GetHexNo(ichksumValueMSB)

        ichksumValueLSB = checkSum Mod 16
        ichksumValueLSB = GetHexNo(ichksumValueLSB)

        ' Val of an Integer round-trips through text and gives the same number back, so this is a
        ' plain numeric comparison.
        If Val(ichksumValueMSB) = iRecdChkSumMSBValue And Val(ichksumValueLSB) = iRecdChkSumLSBValue Then
            CalculateRecdCheckSum = True
        Else
            CalculateRecdCheckSum = False
        End If
    End Function
    Friend Function GetHexNo(ByRef h As Integer) As Integer
        'Determines if the checksum value is number or letter.
        ''''''''''''''''''''''''''''''''''''
        ' Description: GetHexNo    : It is used to determines if the checksum value is number or letter
        ' Param: Checksum value to be converted into Byte value.
        ''''''''''''''''''''''''''''''''''''
        If h <= 9 Then
            ' Maps 0-9 to codes 48-57 and 10-15 to codes 65-70, the character codes of 0-9 and
            ' A-F. h is ByRef, so the caller's variable is changed as well as returned.
            h = 48 + h
        Else
            h = 55 + h
        End If
        GetHexNo = h
    End Function
    Friend Function isCheckRequired() As Boolean
        'To verify if the COM Port is selected or not.The baud rate of the program and the one 
        'connected need not be matching. During communication the baud rate is tuned to that of 
        'Pritalio_SRP module connected.
        ''''''''''''''''''''''''''''''''''''
        ' Description: isCheckRequired    : It is done to verify if the COM Port is selected or not. 
        '                                   The baud rate of the program and the one connected need 
        '                                   not be matching. During communication the baud rate is tuned 
        '                                   to that of 
        ''''''''''''''''''''''''''''''''''''
        Dim funcReturnValue As Boolean
        ' True means the check failed because no COM port is selected; the user has then been told
        ' and focus moves to the port list. False means the caller may go on.
        funcReturnValue = False
        If MainScreen.Toolbar_cmbPorts.Text.Trim = "" Then
            MsgBox("Please select a valid COM Port for Communication.", MsgBoxStyle.Critical, "Pritalio SRP OSP")
            funcReturnValue = True
            MainScreen.Toolbar_cmbPorts.Focus()
        End If
        isCheckRequired = funcReturnValue
    End Function
    Friend Function HexToBin(ByVal sHexValue As String) As String
        'Function for converting hexadecimal to binary number format
        ''''''''''''''''''''''''''''''''''''
        ' Description: converts hexadecimal to binary number format
        ' Param: Hexadecimal Value to be converted into Byte value.
        ''''''''''''''''''''''''''''''''''''
        Dim iCounter As Integer
        Dim sBinNum As String
        Dim LngtemNum As Long

        sBinNum = ""
        iCounter = 0
        ' The text is read as hex, so A5 gives 165.
        LngtemNum = Val("&H" & sHexValue)
        ' Tests one bit per pass from the lowest up and prepends it, stopping once the next power
        ' of two exceeds the value, so 165 gives 10100101. Zero still runs one pass and becomes
        ' 00000000 after padding; values above 255 give more than eight digits.
        Do
            If (LngtemNum And 2 ^ iCounter) Then
                sBinNum = "1" & sBinNum
            Else
                sBinNum = "0" & sBinNum
            End If
            iCounter = iCounter + 1    ' Gets next higher mask value
        Loop Until 2 ^ iCounter > LngtemNum  ' Quit while mask value
        sBinNum = sBinNum.PadLeft(8, "0")
        HexToBin = sBinNum      ' Returns binary number
    End Function
    Friend Function BinToHex(ByVal BinNum As String) As String
        'Function will convert binary number to hexadecimal format
        ''''''''''''''''''''''''''''''''''''
        ' Description: Function will convert binary number to hexadecimal format
        ' Param:       BinNum as String
        ''''''''''''''''''''''''''''''''''''
        Dim iCounter As Integer
        Dim iDecNum As Integer

        ' Reads only eight characters of the reversed text, from the eighth back to the first. It
        ' adds 2 ^ (8 - position) for each character whose value And 1 is nonzero, then returns
        ' the total as two hex digits.
        For iCounter = 8 To 1 Step -1
            If Mid(StrReverse(BinNum), iCounter, 1) And 1 Then
                iDecNum = iDecNum + (2 ^ Math.Abs((iCounter - 8)))
            End If
        Next
        BinToHex = Hex(iDecNum).PadLeft(2, "0")       ' Returns hexadecimal number
    End Function
    Friend Function OpenDatabaseConn(ByRef con As OleDb.OleDbConnection, ByVal sDataSource As String) As Boolean
        OpenDatabaseConn = False
        ' con must not be Nothing, because this State check runs before the error handler is armed
        ' and would raise to the caller. An already open connection is closed and reopened on the
        ' new source.
        If con.State = ConnectionState.Open Then
            con.Close()
        End If
        con.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source = '" & sDataSource & "' ;Mode=ReadWrite;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        On Error GoTo L0

        con.Open()
        Return True
L0:
        ' The message shows the provider's error description, and the function returns its initial
        ' False.
        MsgBox("Unexpected error occured: " & Err.Description, MsgBoxStyle.Critical, "Error")
        Exit Function
    End Function
    Friend Sub ErrorProcedure(ByVal Er As ErrObject, ByVal sStrProcName As String, ByVal iLineNo As Single, ByVal sFormName As String)

        'It is used to get the desired erorr message for current error.
        'It uses the same message built by Visual Basic itself and assigns it to the strMSGBuildbasicerrormessage.

        ''''''''''''''''''''''''''''''''''''
        ' Description: ErrorProcedure    : It is used to get the desired erorr message for current error.
        '              to the strMSGBuildbasicerrormessage.
        ' Param: Er As ErrObject, sStrProcName As String, iLineNo As Single, sFormName As String
        ''''''''''''''''''''''''''''''''''''
        Dim msgErr As String
        Dim strMSGBuildbasicerrormessage As String
        Dim smsgDBError As String
        Dim sSTRVersNumber As String = ""
        Dim ErrorString As String

        ' The number and description come from the global Err object, and only Source comes from
        ' Er. The call must therefore happen while that error is still current, before anything
        ' clears Err.
        ErrorString = " Error No  := " & Err.Number & vbCrLf & _
                      " Error Desc:= " & Err.Description & vbCrLf & _
                      " Procedure := " & sStrProcName & vbCrLf & _
                      " Line No. := " & iLineNo & vbCrLf & _
                      " Form/Module := " & sFormName & vbCrLf & _
                      " Source    := " & Er.Source

        msgErr = ErrorString

        msgErr = msgErr & vbCrLf & _
                 " Date : " & Now()
        ' The version shown is Major.Minor.Revision; the Build part is left out.
        msgErr = msgErr & vbCrLf & vbCrLf & _
                 " Ver : " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision
        sSTRVersNumber = "Ver : " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision & " "
        MsgBox(msgErr, MsgBoxStyle.Information, "Pritalio SRP OSP")
        smsgDBError = Err.Number
        strMSGBuildbasicerrormessage = Err.Description
        strMSGBuildbasicerrormessage = Replace(strMSGBuildbasicerrormessage, "'", "", 1, Len(strMSGBuildbasicerrormessage))
    End Sub
    Friend Function attachHeader(ByRef packet() As Byte, ByVal commandCode As Integer, ByVal packetNumber As Integer, ByVal totalPacket As Integer) As Byte()
        'Creates the first six bytes for the packet to be transmitted
        ''''''''''''''''''''''''''''''''''''
        ' Description: Creates the first six bytes for the packet to be transmitted.
        ' Parameters : ByRef packet As Byte(), commandCode, packetNumber, totalPacket As Integer
        ' Returns    : Byte()
        '''''''''''''''''''''''''''''''''''
        On Error GoTo L0
        ' Byte 0 is the start marker, byte 1 the command, bytes 2 and 3 the 266 length, byte 4 the
        ' packet number and byte 5 the total. An Integer above 255 overflows a byte and is
        ' reported; bytes set before it stay set, and the function returns Nothing.
        packet(0) = packetHeaderByte ' Start
        packet(1) = commandCode ' Command
        packet(2) = packetLengthByte1 ' packet length
        packet(3) = packetLengthByte2 ' packet length
        packet(4) = packetNumber ' packet number
        packet(5) = totalPacket ' total packets
        attachHeader = packet
        Exit Function
L0:
        ErrorProcedure(Err(), "Attach Header", Erl(), "Common Module")
        Exit Function
    End Function
    Friend Function validPacket() As Byte()
        On Error GoTo L0
        ' Returns early while no U, the header byte's character, is in the buffer. A U further
        ' along does not move the start, because the frame is always cut from the first character.
        If serial_buffer.ToString.IndexOf("U"c) = -1 Then
            Return Nothing
        End If
        ' Nothing is decoded until a whole frame's worth of characters is buffered. A shorter
        ' buffer returns Nothing and is left as it is.
        If serial_buffer.ToString.Length >= packetLength Then
            Dim dataPacket(packetLength - 1) As Byte
            For inc As Integer = 0 To packetLength - 1
                ' Asc turns each character back into its byte with the current ANSI code page,
                ' matching the encoding that PortStatus gives the port.
                dataPacket(inc) = Asc(serial_buffer.ToString.Substring(inc, 1))
            Next
            ' A frame is accepted when byte 0 is the header, the command lies in one of three
            ' ranges and the length bytes read 0x01, 0x0A. The checksum is not checked here, and
            ' nothing is removed from the buffer.
            If (dataPacket(0) = packetHeaderByte) And ((((dataPacket(1) >= responseCommandStartno) And (dataPacket(1) <= responseCommandEndno))) _
        Or ((dataPacket(1) >= responseEventLog) And (dataPacket(1) <= responseRealTime_ELData)) _
            Or ((dataPacket(1) >= sendClassStartNo) And (dataPacket(1) <= sendClassEndNo))) _
            And (dataPacket(2) = packetLengthByte1) And (dataPacket(3) = packetLengthByte2) Then
                Return dataPacket
            End If
        End If
        Return Nothing

L0:
        ErrorProcedure(Err(), "Validate Packet", Erl(), "Common Module")
        Return Nothing
    End Function
    Friend Sub resetSerialBuffer()
        On Error GoTo L0
        ' Drops exactly one frame's worth of characters from the front. With fewer than 266
        ' characters Remove raises, the error is reported and the buffer is left unchanged.
        serial_buffer = serial_buffer.ToString.Remove(0, packetLength)
        Exit Sub
L0:
        ErrorProcedure(Err(), "Unable to Reset Serial Port Buffer", Erl(), "Common Module")
        Exit Sub
    End Sub
    Friend Sub parseELData(ByVal readArray() As Byte, ByVal eventNo As Integer)
        On Error GoTo L0
        With EL_Data_All(eventNo)
            ' Bytes 6 and 7 hold the event number big-endian, so 0x00, 0x2A gives "42".
            .Event_Number = getNumTextfromBytes(readArray, 6, 7).ToString
            ' Bytes 8 and 9, the total event count, go to the shared expectedEvents, not to
            ' Total_Event_Count.
            expectedEvents = CInt(getNumTextfromBytes(readArray, 8, 9))
            ''''event set/clear flag
            Select Case readArray(10)
                Case &H55 ''SET
                    EL_Data_All(eventNo).Set_Clear_Flag = "Set"
                Case &HAA ''CLEAR
                    EL_Data_All(eventNo).Set_Clear_Flag = "Clear"
            End Select
            Select Case readArray(11)
                Case &H0 'Fire event
                    EL_Data_All(eventNo).Event_Type = "Fire event"
                Case &H1 'Disable event 
                    EL_Data_All(eventNo).Event_Type = "Disable event"
                Case &H2 'Fault event 
                    EL_Data_All(eventNo).Event_Type = "Fault event"
                Case &H3 'Warning event 
                    EL_Data_All(eventNo).Event_Type = "Warning event"
                Case &H4 'Panel event 
                    EL_Data_All(eventNo).Event_Type = "Panel event"
            End Select
            ' 0x00-0x04, 0x10-0x12, 0x20-0x23 and 0x40-0x47 are numbered from the low digit plus
            ' one. 0x30 is the fault relay, 0x31-0x34 are programmable relays 1-4 and 0xFF is the
            ' panel. Unlisted codes leave the field unchanged.
            Select Case readArray(12)
                ''''monitored input 1-5
                Case &H0
                    EL_Data_All(eventNo).Source_Port = "Monitored Input 1"
                Case &H1
                    EL_Data_All(eventNo).Source_Port = "Monitored Input 2"
                Case &H2
                    EL_Data_All(eventNo).Source_Port = "Monitored Input 3"
                Case &H3
                    EL_Data_All(eventNo).Source_Port = "Monitored Input 4"
                Case &H4
                    EL_Data_All(eventNo).Source_Port = "Monitored Input 5"
                    ''''Monitored output 1-3
                Case &H10
                    EL_Data_All(eventNo).Source_Port = "Monitored Output 1"
                Case &H11
                    EL_Data_All(eventNo).Source_Port = "Monitored Output 2"
                Case &H12
                    EL_Data_All(eventNo).Source_Port = "Monitored Output 3"
                    ''''Zones 1-4
                Case &H20
                    EL_Data_All(eventNo).Source_Port = "Zone 1"
                Case &H21
                    EL_Data_All(eventNo).Source_Port = "Zone 2"
                Case &H22
                    EL_Data_All(eventNo).Source_Port = "Zone 3"
                Case &H23
                    EL_Data_All(eventNo).Source_Port = "Zone 4"
                    ''''Fault Relay and Programmable Relay 1-4
                Case &H30
                    EL_Data_All(eventNo).Source_Port = "Fault Relay"
                Case &H31
                    EL_Data_All(eventNo).Source_Port = "Programmable Relay 1"
                Case &H32
                    EL_Data_All(eventNo).Source_Port = "Programmable Relay 2"
                Case &H33
                    EL_Data_All(eventNo).Source_Port = "Programmable Relay 3"
                Case &H34
                    EL_Data_All(eventNo).Source_Port = "Programmable Relay 4"
                    ''''RSI 1 to 8
                Case &H40
                    EL_Data_All(eventNo).Source_Port = "RSI 1"
                Case &H41
                    EL_Data_All(eventNo).Source_Port = "RSI 2"
                Case &H42
                    EL_Data_All(eventNo).Source_Port = "RSI 3"
                Case &H43
                    EL_Data_All(eventNo).Source_Port = "RSI 4"
                Case &H44
                    EL_Data_All(eventNo).Source_Port = "RSI 5"
                Case &H45
                    EL_Data_All(eventNo).Source_Port = "RSI 6"
                Case &H46
                    EL_Data_All(eventNo).Source_Port = "RSI 7"
                Case &H47
                    EL_Data_All(eventNo).Source_Port = "RSI 8"
                Case &HFF
                    EL_Data_All(eventNo).Source_Port = "Panel"
            End Select
            ' Bytes 13-14 and 15-16 are two more big-endian pairs.
            .Event_Index = getNumTextfromBytes(readArray, 13, 14).ToString
            .Event_Type_Seqeunce_Num = getNumTextfromBytes(readArray, 15, 16).ToString
            ' Bytes 17-19 are hour, minute and second, stored as plain decimal text. Byte 20 is
            ' skipped, and bytes 21-23 give month, day and two-digit year.
            .Event_Timestamp_Hour = readArray(17).ToString
            .Event_Timestamp_Minute = readArray(18).ToString
            .Event_Timestamp_Second = readArray(19).ToString
            .Event_Timestamp_Month = readArray(21).ToString
            .Event_Timestamp_Date = readArray(22).ToString
            .Event_Timestamp_Year = readArray(23).ToString
            Dim descString As String = ""
            ' Bytes 24 through 43 form 20 characters: printable ASCII is kept, a zero byte becomes
            ' a space and anything else becomes a dot.
            For i As Integer = 24 To 43
                If readArray(i) >= 32 And readArray(i) <= 126 Then
                    descString &= ChrW(readArray(i))
                ElseIf readArray(i) = 0 Then
                    descString &= " "
                Else
                    descString &= "."
                End If
            Next
            ' Each single quote is doubled; the next line then trims the text and pads it back to
            ' 20 characters.
            EL_Data_All(eventNo).Event_Description = descString.Trim.Replace("'", "''")
            EL_Data_All(eventNo).Event_Description = EL_Data_All(eventNo).Event_Description.Trim.PadRight(20, " "c)
        End With
        Exit Sub
L0:
        ErrorProcedure(Err(), "parseELData", Erl(), "Common Module")
        Exit Sub
    End Sub
    Friend Sub portDriverView()
        Dim appName As String = My.Application.Info.DirectoryPath & "\Driver"

        ' Nothing is shown when the Driver folder is absent. The error appears only when the
        ' folder exists but lacks either of the two files.
        If IO.Directory.Exists(appName) Then
            If IO.File.Exists(appName & "\readme.txt") And IO.File.Exists(appName & "\VCP_V1.4.0_Setup.exe") Then
                Dim promptOption As MsgBoxResult = MsgBox("To install the COM Port driver please read the file 'readme.txt' " & vbCrLf & _
                                                       "Click on OK to open the driver setup location" & vbCrLf & vbCrLf & _
                                                       "Driver Path=" & appName, MsgBoxStyle.OkCancel, "Pritalio SRP OSP")
                If promptOption = MsgBoxResult.Ok Then
                    ' Opens the folder itself with the shell, not the setup program.
                    System.Diagnostics.Process.Start(appName)
                End If
            Else
                MsgBox("Unable to locate driver folder", MsgBoxStyle.Critical, "Pritalio SRP OSP")
            End If
        End If
    End Sub
    Friend Sub resetEventLogs()
        On Error GoTo L0
        ' Blanks every entry except Event_Number and Total_Event_Count. Set_Clear_Flag and
        ' Event_Type become NA and the other fields empty text, so saveEventLogs treats the entry
        ' as unfilled.
        For indx As Integer = 0 To EL_Data_All.Length - 1
            EL_Data_All(indx).Set_Clear_Flag = "NA"
            EL_Data_All(indx).Event_Type = "NA"
            EL_Data_All(indx).Source_Port = ""
            EL_Data_All(indx).Event_Index = ""
            EL_Data_All(indx).Event_Type_Seqeunce_Num = ""
            EL_Data_All(indx).Event_Timestamp_Hour = ""
            EL_Data_All(indx).Event_Timestamp_Minute = ""
            EL_Data_All(indx).Event_Timestamp_Second = ""
            EL_Data_All(indx).Event_Timestamp_Weekday = ""
            EL_Data_All(indx).Event_Timestamp_Month = ""
            EL_Data_All(indx).Event_Timestamp_Date = ""
            EL_Data_All(indx).Event_Timestamp_Year = ""
            EL_Data_All(indx).Event_Description = ""
        Next
        Exit Sub
L0:
        ErrorProcedure(Err(), "resetEventLogs", Erl(), "Common Module")
        Exit Sub
    End Sub
    ''' <summary>
    ''' Writes one CSV line per filled entry, in the column order of Header1-Header8. Entries whose
    ''' Event_Timestamp_Date is Nothing or empty are skipped, as is an entry repeating the
    ''' Event_Number just written; a repeat that is not adjacent is written again. Returns True
    ''' even when the file write fails, since writeInTextFile reports its own errors.
    ''' </summary>
    Friend Function saveEventLogs() As Boolean
        On Error GoTo L0
        Dim lbltimestamp As String = ""
        Dim lblDatestamp As String = ""
        Dim txtline As String = ""
        Dim lastEvent As String = ""
        For i As Integer = 0 To EL_Data_All.Length - 1
            If EL_Data_All(i).Event_Timestamp_Date <> "" Then
                If lastEvent <> EL_Data_All(i).Event_Number Then
                    ' Each part is padded to two digits, so hour 9, minute 7 and second 3 give
                    ' 09:07:03.
                    lbltimestamp = EL_Data_All(i).Event_Timestamp_Hour.PadLeft(2, "0"c) & ":" & EL_Data_All(i).Event_Timestamp_Minute.PadLeft(2, "0"c) & ":" & EL_Data_All(i).Event_Timestamp_Second.PadLeft(2, "0"c)
                    ' MonthName gives the month abbreviation, and 20 goes before the year padded
                    ' to two digits. A month outside 1 to 12 makes MonthName raise, so saving
                    ' stops and returns False with the earlier lines already written.
                    lblDatestamp = EL_Data_All(i).Event_Timestamp_Date.PadLeft(2, "0"c) & "-" & MonthName(EL_Data_All(i).Event_Timestamp_Month, True) & "-20" & EL_Data_All(i).Event_Timestamp_Year.PadLeft(2, "0"c)
                    ' Each line ends with a separator, a null character and CRLF after the padded
                    ' description.
                    txtline = "" & EL_Data_All(i).Event_Number & fS & lblDatestamp & fS & lbltimestamp & fS & _
                        EL_Data_All(i).Set_Clear_Flag & fS & EL_Data_All(i).Event_Type & fS & EL_Data_All(i).Source_Port & fS & _
                        EL_Data_All(i).Event_Index & fS & EL_Data_All(i).Event_Description.Trim.PadRight(20, " "c) & fS & vbNullChar & vbCrLf
                    ' writeInTextFile uses EventFileName only when it is picking a new file;
                    ' otherwise the line goes to the file it chose earlier.
                    writeInTextFile(txtline, EventFileName)
                    lastEvent = EL_Data_All(i).Event_Number
                End If
            End If
        Next
        Return True
L0:
        ErrorProcedure(Err(), "saveEventLogs", Erl(), "Common Module")
        Return False
    End Function
    Friend Sub writeInTextFile(ByVal textTowrite As String, Optional ByVal LogFileName As String = "")

        ' Desc> Writes the communication flow in a text file

        On Error GoTo L0

        ' A new file name is chosen only while both flags are True; every other call reuses
        ' sTempFileName.
        If (blnStart = True And blnWrite = True) Then

            sDate = Format$(Now(), "yyyy-MMM-dd")
            sTime = Format$(Now(), "HH.mm.ss")
            ' The default name gets the date as year-month-day, the time as HH.mm.ss and .csv; a
            ' name that is passed in gets no date, time or extension.
            If LogFileName = "" Then
                LogFileName = DiagnosticFileName
                sTxtFileName = LogFileName & " " & sDate & " " & sTime & logFileExtension
            Else
                sTxtFileName = LogFileName
            End If

            sTempFileName = sTxtFileName
            sPath = sSelectedPath & sTxtFileName

            ' The folder is created only on this naming pass.
            If IO.Directory.Exists(sSelectedPath) = False Then IO.Directory.CreateDirectory(sSelectedPath)

            ' Clearing blnWrite makes later calls append to the same file until the flag is set
            ' again.
            blnWrite = False
        Else
            ' sPath is rebuilt from the current sSelectedPath. When no name was ever chosen, sPath
            ' keeps its old value, and if that is Nothing the append raises and is reported.
            If Trim(sTempFileName) <> "" Then sPath = sSelectedPath & sTempFileName
        End If

        ' Appends the text as UTF-8 and creates the file on the first write.
        System.IO.File.AppendAllText(sPath, textTowrite, System.Text.Encoding.UTF8)

        Exit Sub
L0:
        ErrorProcedure(Err(), "writeInTextFile", Erl(), "Common Module")
    End Sub
#End Region

    Friend Function checkValue(ByVal pVal As Long, ByVal pMin As Integer, ByVal pMax As Integer) As Boolean
        On Error GoTo L0
        ' Both ends are inclusive. CInt raises for values beyond the Integer range, which is
        ' reported and gives False.
        If (CInt(pVal) >= pMin And CInt(pVal) <= pMax) Then
            Return True
        End If
        Return False
L0:
        ErrorProcedure(Err(), "checkValue", Erl(), "Common Module")
        Return False
    End Function
    Friend Sub ignoreData()
        ' Resets every element of these seven arrays to its type's default value.
        Array.Clear(Read_Outputs, 0, Read_Outputs.Length)
        Array.Clear(Read_Inputs, 0, Read_Inputs.Length)
        Array.Clear(Read_Release, 0, Read_Release.Length)
        Array.Clear(Read_Relays, 0, Read_Relays.Length)
        Array.Clear(Read_Zones, 0, Read_Zones.Length)
        Array.Clear(Read_General, 0, Read_General.Length)
        Array.Clear(Read_RSIs, 0, Read_RSIs.Length)
    End Sub
    Friend Function handleNACKs(ByVal NackValue As Byte, ByVal commFunction As String) As Boolean
        On Error GoTo L0
        ' The NACK frame is dropped from serial_buffer before the code is examined.
        resetSerialBuffer()
        ' Only checksum error (1) and invalid data (3) return True, telling the caller to retry.
        ' Every other code sets nackMessage and leaves through Exit Function with the default
        ' False.
        Select Case NackValue
            Case NFAckno1
                nackMessage = NFAck1 & " retrying "
                Return True
            Case NFAckno2
                nackMessage = NFAck2 & vbCrLf & "Cannot perform this operation. Try again later."
            Case NFAckno3
                nackMessage = NFAck3 & " retrying "
                Return True
            Case NFAckno4
                nackMessage = NFAck4 & vbCrLf & switchOnMessage & " " & commFunction
            Case NFAckno1 + NFAckno4
                nackMessage = NFAck5 & vbCrLf & invalidAccessOnMessage & " " & commFunction
            Case NFAckno2 + NFAckno4
                nackMessage = NFAck6 & vbCrLf & systemDisabledMessage & " " & commFunction
            Case FAckno1
                nackMessage = FAck1 & fatalMessage
            Case FAckno2
                nackMessage = FAck2 & fatalMessage
            ' Any other value, including 0, 0x0A and 0x14, is reported as an unknown fatal error.
            Case Else
                nackMessage = FAckOther & ". Try again later."
        End Select
        Exit Function
L0:
        ErrorProcedure(Err(), "NACK handler", Erl(), "Common Module")
        Return False
    End Function
    Friend Sub errorMsg(ByVal ErrDesc As String)
        MessageBox.Show(ErrDesc, "Pritalio SRP OSP", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
    ''' <summary>
    ''' Counts comportErr calls; 0, 1, and 2 or more select progressively stronger messages.
    ''' </summary>
    Friend errNum57Count As Integer
    Friend Sub comportErr()
        If errNum57Count = 0 Then
            errorMsg("Data cable unplugged.")
        End If
        If errNum57Count = 1 Then
            errorMsg("Please unplug and plug the cable and try again.")
        End If
        If errNum57Count >= 2 Then
            errorMsg("Unable to detect COM" & selected_COMM_port & vbCrLf & "Please again unplug and plug the cable and try." & vbCrLf & "If the problem persists you may need to restart the application.")
        End If
        ' After the message, the port list and selected_COMM_port are cleared, so a port must be
        ' chosen again; the count only grows here.
        MainScreen.Toolbar_cmbPorts.Items.Clear()
        selected_COMM_port = Nothing
        errNum57Count += 1
    End Sub
    ''' <summary>
    ''' Takes the third path segment from the end of the startup path. When it contains the marker
    ''' text, the logger executable path is built from the drive, the first folder and that segment:
    ''' a startup path "C:\A\B\C\D" with B as the marker gives "C:\A\B\PRITALIO SRP Data
    ''' Logger\v1.00\Pritalio_SRP_Data_Logger.exe". Returns "" when the file is absent or the path
    ''' has fewer than three segments.
    ''' </summary>
    Friend Function getFilePath() As String
        On Error GoTo L0
        Dim appFilePath As String = ""
        Dim ConfigFileString As String
        Dim VarArray() As String
        Dim appDirName As String
        Dim appInstallFilePath As String
        ConfigFileString = Application.StartupPath
        VarArray = Split(ConfigFileString, IO.Path.DirectorySeparatorChar)
        ' With fewer than three segments this index is negative, and the error is reported in a
        ' dialog before the empty result is returned.
        appDirName = VarArray(VarArray.Length - 3)
        ' Contains compares case-sensitively.
        If appDirName.Contains("JALTANIX") Then
            appInstallFilePath = VarArray(0) & "\" & VarArray(1) & "\" & appDirName & "\PRITALIO SRP Data Logger\v1.00\Pritalio_SRP_Data_Logger.exe"
            appFilePath = appInstallFilePath
        End If
        If IO.File.Exists(appFilePath) Then
            appFilePath = appFilePath
        Else
            appFilePath = ""
        End If
        Return appFilePath
L0:
        ErrorProcedure(Err(), "getFilePath", Erl(), "Common Module")
        Return appFilePath
    End Function
    Friend Sub createConfigFile(ByVal filenm As String)
        On Error GoTo L0
        Dim xmlSettings As New System.Xml.XmlWriterSettings
        xmlSettings.Indent = True

        ' XmlWriter.Create overwrites an existing file, so calling this on a settings file resets
        ' it to the two default entries.
        Using writer As System.Xml.XmlWriter = System.Xml.XmlWriter.Create(filenm, xmlSettings)
            writer.WriteStartDocument()
            writer.WriteStartElement("Settings")
            writer.WriteElementString("LoggerPath", "NA")
            writer.WriteElementString("COMPort", "NA")
            ' WriteEndDocument also closes the still-open Settings element.
            writer.WriteEndDocument()
        End Using
        Exit Sub
L0:
        ErrorProcedure(Err(), "createConfigFile", Erl(), "Common Module")
        Exit Sub
    End Sub
    Friend Function addConfigNode(ByVal filenm As String, ByVal nodeName As String, ByVal nodeValue As String) As Boolean
        On Error GoTo L0
        Dim xmlDoc As New Xml.XmlDocument
        ' With no resolver, external references in the file are not fetched while it loads.
        xmlDoc.XmlResolver = Nothing
        xmlDoc.Load(filenm)
        Dim xel As Xml.XmlElement = xmlDoc.CreateElement(nodeName)
        xel.InnerText = nodeValue
        ' Appends without checking for an existing element of the same name; get_Config_Values
        ' calls it only after finding none.
        xmlDoc.DocumentElement.AppendChild(xel)
        xmlDoc.Save(filenm)
        Return True
L0:
        ErrorProcedure(Err(), "addConfigNode", Erl(), "Common Module")
        Return False
    End Function
    Friend Function get_Config_Values(ByVal filenm As String, ByVal configName As String, Optional ByVal configValue As String = "") As String
        On Error GoTo L0

        ' A missing file is created with defaults and NA is returned even when a value to store
        ' was passed, and that value is not saved. On a fresh file, a first COMPort read returns
        ' NA from this branch and a later read returns the NA stored in the file.
        If (IO.File.Exists(filenm)) = False Then
            createConfigFile(filenm)
            Return "NA"
        Else
            ' A blank configValue, spaces included, means read: the first child element named
            ' configName supplies the text, and no match falls through to the empty result.
            If IO.File.Exists(filenm) And configValue.Trim = "" Then
                Dim xmlDoc As New Xml.XmlDocument
                Dim node As Xml.XmlNode
                xmlDoc.XmlResolver = Nothing
                xmlDoc.Load(filenm)
                node = xmlDoc.DocumentElement
                ' The child collection is taken from the root before node is reused as the loop
                ' variable.
                For Each node In node.ChildNodes
                    If node.Name = configName Then
                        Return node.InnerText
                    End If
                Next
            ElseIf IO.File.Exists(filenm) And configValue.Trim <> "" Then

                Dim xmlDoc As New Xml.XmlDocument
                Dim node As Xml.XmlNode
                xmlDoc.XmlResolver = Nothing
                xmlDoc.Load(filenm)
                node = xmlDoc.DocumentElement
                Dim isValueSaved As Boolean
                ' For a write, the first matching element gets configValue untrimmed and the file
                ' is saved. Without a match, a new element is appended holding the trimmed value.
                For Each node In node.ChildNodes
                    If node.Name = configName Then
                        node.InnerText = configValue
                        xmlDoc.Save(filenm)
                        isValueSaved = True
                        Return configValue
                    End If
                Next
                If Not isValueSaved Then
                    If addConfigNode(filenm, configName, configValue.Trim) Then
                        Return configValue.Trim
                    Else
                        Return ""
                    End If
                End If
            End If
            Return ""
        End If
L0:
        ErrorProcedure(Err(), "get_Config_Values", Erl(), "Common Module")
        Return ""
    End Function
End Module
