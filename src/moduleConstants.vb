Module moduleConstants

    ' = EDM+ Comms ===========================================================================

    Friend Const cst_baud_rate As Integer = 115200
    ''' <summary>
    ''' Both messages start with a space, so they can be appended to other text without adding a
    ''' separator.
    ''' </summary>
    Friend Const cst_start_greater_than_end As String = " Start time should not be greater than End time"
    Friend Const cst_start_not_same_as_end As String = " End time should be later than start time"

    ''' <summary>
    ''' Block class codes are even numbers from &amp;H80 to &amp;H8E, spaced by two. That gives one
    ''' code for each of the eight blocks.
    ''' </summary>
    Public Enum ConfigClass
        Output = &H80
        Input = &H82
        Release = &H84
        Hold = &H86
        Relay = &H88
        StringTable = &H8A
        Zone = &H8C
        General = &H8E
    End Enum
    Public Enum RDU_Config
        Disabled = 0
        Enabled = 1
    End Enum
#Region "RDU Strings and Values"
    '+Language.
    Public Enum Current_Language As Integer
        ''' <summary>
        ''' These values must stay within mCurrent_Language_Min and mCurrent_Language_Max (0 to 1).
        ''' The panel gets the stored value less one, so the default mCurrent_Language "1" is English.
        ''' </summary>
        English = 0
        Spanish = 1
    End Enum

    ''' <summary>
    ''' The three members match mDate_Format_Min and mDate_Format_Max (0 to 2). The default
    ''' mDate_Format "0" is DDMMYYYY.
    ''' </summary>
    Public Enum Date_Format As Integer
        DDMMYYYY = 0
        YYYYMMDD = 1
        MMDDYYYY = 2
    End Enum

#End Region

    ''' <summary>
    ''' Values are zero-based list positions, not bit rates. For example, 3 stands for 115200, which
    ''' matches cst_baud_rate.
    ''' </summary>
    Public Enum PB_BaudRate
        BR_028800 = 0
        BR_038400 = 1
        BR_057600 = 2
        BR_115200 = 3
    End Enum

    ''' <summary>
    ''' Each value is the interval in seconds minus one. For example, Sec_3 = 2.
    ''' </summary>
    Public Enum PB_MessRate
        Sec_1 = 0
        Sec_2 = 1
        Sec_3 = 2
    End Enum
    ''' <summary>
    ''' One selectable option, held as three strings: a name, the text shown, and the value stored.
    ''' </summary>
    Public Structure Field_info
        Public Fname As String
        Public Fstring As String
        Public Fvalue As String
    End Structure

    ''' <summary>
    ''' VB array bounds are upper indices, so Output_State holds three entries, 0 to 2.
    ''' </summary>
    Friend Output_State(2) As Field_info
    ''' <summary>
    ''' An upper bound of 1 gives two entries, 0 and 1. This matches mOutput_Silencing_Min and
    ''' mOutput_Silencing_Max.
    ''' </summary>
    Friend Output_Silencing_Type(1) As Field_info
    Friend Output_Pattern_Type(1) As Field_info

    Friend Const cst_CompanyName = "XYZ"
    Friend Const cst_ProjectName = "Pritalio SRP"
    Friend Const cst_OSPDesc = "OSP"
    Friend Const cst_OSPFullDesc = "On-Site Programmer"
    ''' <summary>
    ''' Built at compile time from the two constants above, giving "Pritalio SRP OSP".
    ''' </summary>
    Friend Const cst_MsgBoxTitle = cst_ProjectName & " " & cst_OSPDesc

    Friend Const cst_DatabaseVersion = 4
    Friend Const cst_DatabaseExtension = ".SRP"

    Friend Const cst_TotalZones As Integer = 8
    ''' <summary>
    ''' The download and upload limits have the same value, 2926. The eight maxBytes_ block sizes
    ''' below add up to 593, which fits within this limit.
    ''' </summary>
    Friend Const cst_DownloadMaxBytes As Integer = 2926
    Friend Const cst_UploadDataMaxLen As Integer = 2926

    Friend Const cst_Yes = "Y"
    Friend Const cst_No = "N"

    ''' <summary>
    ''' The default mPanelNumber, 10, is equal to this maximum.
    ''' </summary>
    Friend Const cst_MaxNoOfPanels = 10

    '+Declare the DEFAULT (RDU Example) values.
    'mPanelNumber = Data(1)
    Friend Const mPanelNumber = 10
    'mPanelName = Data(2 - 11)
    Friend Const mPanelName = " PRITALIO RELEASING "
    'mOutput_1_Function = Data(12)
    Friend Const mOutput_1_Function = "0"
    'mOutput_1_State = Data(13)
    Friend Const mOutput_1_State = "0"
    'mOutput_1_Silencing_Type = Data(14)
    Friend Const mOutput_1_Silencing_Type = "0"
    'mOutput_1_Pattern_Type = Data(15)
    Friend Const mOutput_1_Pattern_Type = "1"
    'mOutput_1_Nickname = Data(16 - 26)
    Friend Const mOutput_1_Nickname = "OUTPUT_01     "
    'mOutput_2_Function = Data(27)
    Friend Const mOutput_2_Function = "0"
    'mOutput_2_State = Data(28)
    Friend Const mOutput_2_State = "0"
    'mOutput_2_Silencing_Type = Data(29)
    Friend Const mOutput_2_Silencing_Type = "0"
    'mOutput_2_Pattern_Type = Data(30)
    Friend Const mOutput_2_Pattern_Type = "2"
    'mOutput_2_Nickname = Data(31 - 41)
    Friend Const mOutput_2_Nickname = "OUTPUT_02     "
    'mOutput_3_Function = Data(42)
    Friend Const mOutput_3_Function = "0"
    'mOutput_3_State = Data(43)
    Friend Const mOutput_3_State = "0"
    'mOutput_3_Silencing_Type = Data(44)
    Friend Const mOutput_3_Silencing_Type = "0"
    'mOutput_3_Pattern_Type = Data(45)
    Friend Const mOutput_3_Pattern_Type = "0"
    'mOutput_3_Nickname = Data(46 - 56)
    Friend Const mOutput_3_Nickname = "OUTPUT_03     "
    'mPulse_On_Time = Data(57 - 58)
    Friend Const mPulse_On_Time = "0"
    'mPulse_Off_Time = Data(59 - 60)
    Friend Const mPulse_Off_Time = "0"
    'mPulse_Starting_State = Data(61 - 62)
    Friend Const mPulse_Starting_State = "85"
    'mPulse_Iterations = Data(63 - 64)
    Friend Const mPulse_Iterations = "0"
    'mInput_1_Type = Data(65)
    Friend Const mInput_1_Type = "0"
    'mInput_1_Conn_Type = Data(66)
    Friend Const mInput_1_Conn_Type = "0"
    'mInput_1_Nickname = Data(67 - 77)
    Friend Const mInput_1_Nickname = "INPUT_01      "
    'mInput_2_Type = Data(78)
    Friend Const mInput_2_Type = "0"
    'mInput_2_Conn_Type = Data(79)
    Friend Const mInput_2_Conn_Type = "0"
    'mInput_2_Nickname = Data(80 - 90)
    Friend Const mInput_2_Nickname = "INPUT_02      "
    'mInput_3_Type = Data(91)
    Friend Const mInput_3_Type = "0"
    'mInput_3_Conn_Type = Data(92)
    Friend Const mInput_3_Conn_Type = "0"
    'mInput_3_Nickname = Data(93 - 103)
    Friend Const mInput_3_Nickname = "INPUT_03      "
    'mInput_4_Type = Data(104)
    Friend Const mInput_4_Type = "0"
    'mInput_4_Conn_Type = Data(105)
    Friend Const mInput_4_Conn_Type = "0"
    'mInput_4_Nickname = Data(106 - 116)
    Friend Const mInput_4_Nickname = "INPUT_04      "
    'mInput_5_Type = Data(117)
    Friend Const mInput_5_Type = "0"
    'mInput_5_Conn_Type = Data(118)
    Friend Const mInput_5_Conn_Type = "0"
    'mInput_5_Nickname = Data(119 - 129)
    Friend Const mInput_5_Nickname = "INPUT_05      "
    'mRelease_Type = Data(130)
    Friend Const mRelease_Type = "0"
    'mHold_Pattern = Data(131)
    Friend Const mHold_Pattern = "8"
    'mHold_Type = Data(132)
    Friend Const mHold_Type = "5"
    'mRelease_Delay_Time = Data(133)
    Friend Const mRelease_Delay_Time = "30"
    'mReset_Inhibit_Time = Data(134 - 135)
    Friend Const mReset_Inhibit_Time = "0"
    'mManual_Release_Type = Data(136)
    Friend Const mManual_Release_Type = "1"
    'mRelease_Pattern_On_Time = Data(137 - 138)
    Friend Const mRelease_Pattern_On_Time = "1"
    'mRelease_Pattern_Off_Time = Data(139 - 140)
    Friend Const mRelease_Pattern_Off_Time = "0"
    'mExtract_Activation_Type = Data(141)
    Friend Const mExtract_Activation_Type = "1"
    'mExtract_On_Time = Data(142)
    Friend Const mExtract_On_Time = "20"
    'mRelay_1_State_To_Follow = Data(143)
    Friend Const mRelay_1_State_To_Follow = "0"
    'mRelay_1_Input_To_Follow = Data(144)
    Friend Const mRelay_1_Input_To_Follow = "0"
    'mRelay_1_Follow_Logic_Function = Data(145)
    Friend Const mRelay_1_Follow_Logic_Function = "0"
    'mRelay_1_Nickname = Data(146 - 157)
    Friend Const mRelay_1_Nickname = "RELAY_01      "
    'mRelay_2_State_To_Follow = Data(158)
    Friend Const mRelay_2_State_To_Follow = "0"
    'mRelay_2_Input_To_Follow = Data(159)
    Friend Const mRelay_2_Input_To_Follow = "0"
    'mRelay_2_Follow_Logic_Function = Data(160)
    Friend Const mRelay_2_Follow_Logic_Function = "0"
    'mRelay_2_Nickname = Data(161 - 172)
    Friend Const mRelay_2_Nickname = "RELAY_02      "
    'mRelay_3_State_To_Follow = Data(173)
    Friend Const mRelay_3_State_To_Follow = "0"
    'mRelay_3_Input_To_Follow = Data(174)
    Friend Const mRelay_3_Input_To_Follow = "0"
    'mRelay_3_Follow_Logic_Function = Data(175)
    Friend Const mRelay_3_Follow_Logic_Function = "0"
    'mRelay_3_Nickname = Data(176 - 187)
    Friend Const mRelay_3_Nickname = "RELAY_03      "
    'mRelay_4_State_To_Follow = Data(188)
    Friend Const mRelay_4_State_To_Follow = "0"
    'mRelay_4_Input_To_Follow = Data(189)
    Friend Const mRelay_4_Input_To_Follow = "0"
    'mRelay_4_Follow_Logic_Function = Data(190)
    Friend Const mRelay_4_Follow_Logic_Function = "0"
    'mRelay_4_Nickname = Data(191 - 202)
    Friend Const mRelay_4_Nickname = "RELAY_04      "
    'mZone_1_Type = Data(203)
    Friend Const mZone_1_Type = "0"
    'mZone_1_Nickname = Data(204 - 214)
    Friend Const mZone_1_Nickname = "ZONE_01       "
    'mZone_2_Type = Data(215)
    Friend Const mZone_2_Type = "0"
    'mZone_2_Nickname = Data(216 - 226)
    Friend Const mZone_2_Nickname = "ZONE_02       "
    'mZone_3_Type = Data(227)
    Friend Const mZone_3_Type = "0"
    'mZone_3_Nickname = Data(228 - 238)
    Friend Const mZone_3_Nickname = "ZONE_03       "
    'mZone_4_Type = Data(239)
    Friend Const mZone_4_Type = "0"
    'mZone_4_Nickname = Data(240 - 250)
    Friend Const mZone_4_Nickname = "ZONE_04       "
    'mPritalio_Heat_Det_Setting = Data(251)
    Friend Const mPritalio_Heat_Det_Setting = "0"
    'mCurrent_Language = Data(252)
    Friend Const mCurrent_Language = "1"
    'mDate_Format = Data(253)
    Friend Const mDate_Format = "0"
    'mDST_On_Off_Setting = Data(254)
    Friend Const mDST_On_Off_Setting = "0"
    'mDST_Forward_Month = Data(255)
    Friend Const mDST_Forward_Month = "3"
    'mDST_Forward_Day = Data(256)
    Friend Const mDST_Forward_Day = "7"
    'mDST_Forward_Week_Num = Data(257)
    Friend Const mDST_Forward_Week_Num = "4"
    'mDST_Forward_Hour = Data(258)
    Friend Const mDST_Forward_Hour = "1"
    'mDST_Back_Month = Data(259)
    Friend Const mDST_Back_Month = "10"
    'mDST_Back_Day = Data(260)
    Friend Const mDST_Back_Day = "7"
    'mDST_Back_Week = Data(261)
    Friend Const mDST_Back_Week = "4"
    'mDST_Back_Hour = Data(262)
    Friend Const mDST_Back_Hour = "1"
    'mFirmware_Version = Data(263 - 267)
    Friend Const mFirmware_Version = "00000"
    'mUser_Access_Code = Data(268 - 269)
    Friend Const mUser_Access_Code = "8737"
    'mSupr_Access_Code = Data(270 - 271)
    Friend Const mSupr_Access_Code = "7877"
    'mEngr_Access_Code = Data(272 - 273)
    Friend Const mEngr_Access_Code = "3647"
    'mMain_Display_Line2 = Data(274 - 294)
    Friend Const mMain_Display_Line2 = " PRITALIO RELEASING "
    'mMain_Display_Line3 = Data(295 - 316)
    Friend Const mMain_Display_Line3 = "  EXAMPLE FIRE LTD  "
    'mTell_Tale_LED_Flag = Data(317)
    Friend Const mTell_Tale_LED_Flag = "170"
    'mAux_1_Pwr_Switched = Data(318)
    Friend Const mAux_1_Pwr_Switched = "1"
    'mAux_2_Pwr_Switched = Data(319)
    Friend Const mAux_2_Pwr_Switched = "1"
    'mRSI_1_Device_Type = Data(320)
    Friend Const mRSI_1_Device_Type = "0"
    'mRSI_1_Supervision = Data(321)
    Friend Const mRSI_1_Supervision = "0"
    'mRSI_2_Device_Type = Data(322)
    Friend Const mRSI_2_Device_Type = "0"
    'mRSI_2_Supervision = Data(323)
    Friend Const mRSI_2_Supervision = "0"
    'mRSI_3_Device_Type = Data(324)
    Friend Const mRSI_3_Device_Type = "0"
    'mRSI_3_Supervision = Data(325)
    Friend Const mRSI_3_Supervision = "0"
    'mRSI_4_Device_Type = Data(326)
    Friend Const mRSI_4_Device_Type = "0"
    'mRSI_4_Supervision = Data(327)
    Friend Const mRSI_4_Supervision = "0"
    'mRSI_5_Device_Type = Data(328)
    Friend Const mRSI_5_Device_Type = "0"
    'mRSI_5_Supervision = Data(329)
    Friend Const mRSI_5_Supervision = "0"
    'mRSI_6_Device_Type = Data(330)
    Friend Const mRSI_6_Device_Type = "0"
    'mRSI_6_Supervision = Data(331)
    Friend Const mRSI_6_Supervision = "0"
    'mRSI_7_Device_Type = Data(332)
    Friend Const mRSI_7_Device_Type = "0"
    'mRSI_7_Supervision = Data(333)
    Friend Const mRSI_7_Supervision = "0"
    'mRSI_8_Device_Type = Data(334)
    Friend Const mRSI_8_Device_Type = "0"
    'mRSI_8_Supervision = Data(335)
    Friend Const mRSI_8_Supervision = "0"

    '+ Output =======================================================================================================
    '+ Declare the Output Array Limits.
    'Array Check: mOutput_Function
    Friend Const mOutput_Function_Min = 0
    Friend Const mOutput_Function_Max = 1
    'Array Check: mOutput_State
    Friend Const mOutput_State_Min = 0
    Friend Const mOutput_State_Max = 3
    'Array Check: mOutput_Pattern_Type
    Friend Const mOutput_Pattern_Min = 0
    Friend Const mOutput_Pattern_Max = 7
    'Array Check: mOutput_Silencing_Type
    Friend Const mOutput_Silencing_Min = 0
    Friend Const mOutput_Silencing_Max = 1

    '+ Pulse =======================================================================================================
    'Array Check: mPulse_On_Time
    Friend Const mPulse_On_Time_Min = 0
    Friend Const mPulse_On_Time_Max = 1000000
    'Array Check: mPulse_Off_Time
    Friend Const mPulse_Off_Time_Min = 0
    Friend Const mPulse_Off_Time_Max = 1000000
    'Array Check: mPulse_Starting_State
    Friend Const mPulse_Starting_State_Min = 85
    ''' <summary>
    ''' The minimum and maximum are the same, so 85 is the only value that passes the check. It is
    ''' also the default mPulse_Starting_State.
    ''' </summary>
    Friend Const mPulse_Starting_State_Max = 85
    'Array Check: mPulse_Iterations
    Friend Const mPulse_Iterations_Min = 0
    Friend Const mPulse_Iterations_Max = 1000000

    '+ Input =======================================================================================================
    '+ Declare the Input Array Limits.
    'Array Check: mInput_Type
    Friend Const mInput_Type_Min = 0
    Friend Const mInput_Type_Max = 15
    'Array Check: mInput_Conn_Type
    Friend Const mInput_Conn_Type_Min = 0
    Friend Const mInput_Conn_Type_Max = 1

    '+ Release =======================================================================================================
    '+ Declare the Release Array Limits.
    'Array Check: mRelease_Type
    Friend Const mRelease_Type_Min = 0
    Friend Const mRelease_Type_Max = 4
    'Array Check: mHold_Type
    Friend Const mHold_Type_Min = 5
    ''' <summary>
    ''' This range starts at 5, not 0. The default mHold_Type "5" is at the minimum.
    ''' </summary>
    Friend Const mHold_Type_Max = 6
    'Array Check: mHold_Pattern
    Friend Const mHold_Pattern_Min = 0
    ''' <summary>
    ''' The default mHold_Pattern "8" is at the top of this range.
    ''' </summary>
    Friend Const mHold_Pattern_Max = 8
    'Array Check: mRelease_Delay_Time
    Friend Const mRelease_Delay_Time_Min = 0
    Friend Const mRelease_Delay_Time_Max = 60
    'Array Check: mReset_Inhibit_Time
    Friend Const mReset_Inhibit_Time_Min = 0
    Friend Const mReset_Inhibit_Time_Max = 1800
    'Array Check: mManual_Release_Type
    Friend Const mManual_Release_Type_Min = 0
    Friend Const mManual_Release_Type_Max = 1
    'Array Check: mRelease_Pattern_On_Time
    Friend Const mRelease_Pattern_On_Time_Min = 0
    Friend Const mRelease_Pattern_On_Time_Max = 9999
    'Array Check: mRelease_Pattern_Off_Time
    Friend Const mRelease_Pattern_Off_Time_Min = 0
    Friend Const mRelease_Pattern_Off_Time_Max = 9999
    'Array Check: mExtract_Activation_Type
    Friend Const mExtract_Activation_Type_Min = 0
    Friend Const mExtract_Activation_Type_Max = 1
    'Array Check: mExtract_On_Time
    Friend Const mExtract_On_Time_Min = 0
    Friend Const mExtract_On_Time_Max = 999

    '+ Relay =======================================================================================================
    'Array Check: mRelay_State_To_Follow
    Friend Const mRelay_State_To_Follow_Min = 0
    Friend Const mRelay_State_To_Follow_Max = 9
    'Array Check: mRelay_Input_To_Follow
    Friend Const mRelay_Input_To_Follow_Min = 0
    Friend Const mRelay_Input_To_Follow_Max = 5
    'Array Check: mRelay_Follow_Logic_Function
    Friend Const mRelay_Follow_Logic_Function_Min = 0
    Friend Const mRelay_Follow_Logic_Function_Max = 2

    '+ Zone =======================================================================================================
    'Array Check: mZone_Type
    Friend Const mZone_Type_Min = 0
    Friend Const mZone_Type_Max = 4

    '+ General =======================================================================================================
    'Array Check: mPritalio_Heat_Det_Setting
    Friend Const mPritalio_Heat_Det_Setting_Min = 0
    Friend Const mPritalio_Heat_Det_Setting_Max = 1
    'Array Check: mCurrent_Language
    Friend Const mCurrent_Language_Min = 0
    Friend Const mCurrent_Language_Max = 1
    'Array Check: mDate_Format
    Friend Const mDate_Format_Min = 0
    Friend Const mDate_Format_Max = 2
    'Array Check: mDST_On_Off_Setting
    Friend Const mDST_On_Off_Setting_Min = 0
    Friend Const mDST_On_Off_Setting_Max = 1
    'Array Check: mDST_Month
    Friend Const mDST_Month_Min = 1
    ''' <summary>
    ''' Month and day ranges start at 1, while week number and hour ranges start at 0. The DST
    ''' defaults (months 3 and 10, day 7, week 4, hour 1) all fall inside these ranges.
    ''' </summary>
    Friend Const mDST_Month_Max = 12
    'Array Check: mDST_Day
    Friend Const mDST_Day_Min = 1
    ''' <summary>
    ''' The default DST day, 7, is at the top of this range.
    ''' </summary>
    Friend Const mDST_Day_Max = 7
    'Array Check: mDST_Week_Num
    Friend Const mDST_Week_Num_Min = 0
    Friend Const mDST_Week_Num_Max = 4
    'Array Check: mDST_Hour
    Friend Const mDST_Hour_Min = 0
    Friend Const mDST_Hour_Max = 23
    'Array Check: mFirmware_Version
    Friend Const mFirmware_Version_Min = 0
    Friend Const mFirmware_Version_Max = 99999
    'Array Check: mUser_Access_Code
    Friend Const mUser_Access_Code_Min = 1
    ''' <summary>
    ''' This range allows at most four decimal digits. Limits are declared only for the user code,
    ''' not for the supervisor or engineer codes.
    ''' </summary>
    Friend Const mUser_Access_Code_Max = 9999
    'Array Check: mTell_Tale_LED
    Friend Const mTell_Tale_LED_Flag_Min = 85
    ''' <summary>
    ''' The default mTell_Tale_LED_Flag "170" is at the maximum of this range.
    ''' </summary>
    Friend Const mTell_Tale_LED_Flag_Max = 170
    'Array Check: mAux_Pwr_Switched
    Friend Const mAux_Pwr_Switched_Min = 1
    ''' <summary>
    ''' This range starts at 1. Both Aux power defaults are "1".
    ''' </summary>
    Friend Const mAux_Pwr_Switched_Max = 2

    '+ RSI =======================================================================================================
    'Array Check: mRSI_Device_Type
    Friend Const mRSI_Device_Type_Min = 0
    Friend Const mRSI_Device_Type_Max = 1
    'Array Check: mRSI_Supervision
    Friend Const mRSI_Supervision_Min = 0
    Friend Const mRSI_Supervision_Max = 1

    '+ General =======================================================================================================
    Friend Const posRelease_Type = 0
    Friend Const posHold_Type = 1
    Friend Const posHold_Pattern = 2
    Friend Const posRelease_Delay_Time = 3
    ''' <summary>
    ''' Starts 4 bytes after posRelease_Delay_Time, so the delay field covers offsets 3 to 6.
    ''' </summary>
    Friend Const posReset_Inhibit_Time = 7
    Friend Const posManual_Release_Type = 11
    Friend Const posRelease_Pattern_On_Time = 12
    Friend Const posRelease_Pattern_Off_Time = 16
    Friend Const posExtract_Activation_Type = 20
    Friend Const posExtract_On_Time = 21

    ''' <summary>
    ''' These offsets start again at 0 because they are relative to the General block, not the
    ''' Release block.
    ''' </summary>
    Friend Const posCurrent_Language = 0
    Friend Const posDate_Format = 1
    Friend Const posDST_On_Off_Setting = 2
    Friend Const posDST_Forward_Month = 3
    Friend Const posDST_Forward_Day = 4
    Friend Const posDST_Forward_Week = 5
    Friend Const posDST_Forward_Hour = 6
    Friend Const posDST_Back_Month = 7
    Friend Const posDST_Back_Day = 8
    Friend Const posDST_Back_Week = 9
    Friend Const posDST_Back_Hour = 10
    ''' <summary>
    ''' Offsets 0 to 10 are one byte each. The firmware version takes 4 bytes (11 to 14), and each
    ''' access code takes 2 bytes (15, 17, 19).
    ''' </summary>
    Friend Const posFirmware_Version = 11
    Friend Const posUser_Access_Code = 15
    Friend Const posSupr_Access_Code = 17
    Friend Const posEngr_Access_Code = 19
    Friend Const posMain_Display_Line2 = 21
    Friend Const posMain_Display_Line3 = 42
    Friend Const posTell_Tale_LED = 63
    Friend Const posAux_1_Pwr = 64
    ''' <summary>
    ''' The last General byte is at offset 65, so the block is 66 bytes long, which is
    ''' maxBytes_General. Moving an offset means checking the fields that follow it and this size.
    ''' </summary>
    Friend Const posAux_2_Pwr = 65

    ''' <summary>
    ''' Size in bytes of each block sent to the panel. The offsets above must stay smaller than the
    ''' size of their block.
    ''' </summary>
    Friend Const maxBytes_Outputs = 57
    Friend Const maxBytes_Patterns = 208
    Friend Const maxBytes_Inputs = 85
    Friend Const maxBytes_Release = 25
    Friend Const maxBytes_Relays = 72
    Friend Const maxBytes_Zones = 64
    Friend Const maxBytes_General = 66
    ''' <summary>
    ''' Eight RSIs with two bytes each (device type and supervision) make 16 bytes. This matches the
    ''' default entries Data(320) to Data(335).
    ''' </summary>
    Friend Const maxBytes_RSIs = 16
    ' = End of EDM+ Comms ====================================================================================

End Module
