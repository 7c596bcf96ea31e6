''' <summary>
''' Holds the program's shared state as module-level constants and fields: file names and buffers,
''' HID and UART settings for the CP2110, the command codes sent and reply codes received, XMODEM
''' buffer and timeout values, dialog control indices, and connection and log settings. A VB
''' Module's members are implicitly Shared and reachable anywhere in the project without
''' qualification, so every non-Const field is one global value that any code can read or overwrite.
''' Const members are fixed at compile time. Fields with initializers hold those values before first
''' use; the others start at Nothing, zero or False.
''' </summary>
Module Variabili
#Region "PAR_system"
    Public Const NOME_DELTALOG As String = "HID_CP2110_Terminal"
    ''' <summary>
    ''' These strings have no initializer, so they are Nothing until assigned, and code reading them
    ''' first must allow for Nothing.
    ''' </summary>
    Public soloNome As String
    Public strFileName As String 'nome del prograMMAX
    Public fileReader As String
    ''' <summary>
    ''' The length is kept apart from fileReader and does not follow it automatically, so it stays
    ''' correct only if updated whenever fileReader changes.
    ''' </summary>
    Public lunghezza_fileReader As Integer
    ''' <summary>
    ''' This array is Nothing until one is assigned, so reading Length or an element before then
    ''' throws NullReferenceException.
    ''' </summary>
    Public fileByteReader() As Byte
    Public cont_attesa As Long
    Public RemoteFile As String
    Public LocalFile As String
#End Region
#Region "HID_CP2110 system"
    Public hid_enumerator As UInteger
    Public hid_name As String
    ''' <summary>
    ''' Starts as IntPtr.Zero. Its type matches the handle that Win32.RegisterDeviceNotification
    ''' returns and that UnregisterDeviceNotification takes.
    ''' </summary>
    Public m_hNotifyDevNode As System.IntPtr

#End Region
#Region "COMANDI INVIATI AL CP2110"
    ''' <summary>
    ''' Command codes vary from two to four characters (for example "DA", "FIW", "GPWM"), so
    ''' splitting text into commands cannot assume a fixed width.
    ''' </summary>
    Public Const CMD_FIW As String = "FIW"
    Public Const CMD_GNT As String = "GNT"
    Public Const CMD_DNT As String = "DNT"
    'Comandi di sistema
    Public Const ANS_PW_KO As String = "#"
    Public Const ANS_ACK As String = "&"
    Public Const ANS_NAK As String = "?"
    Public Const ANS_BUSY As String = "$"
    Public Const CMD_VI As String = "VI"
    Public Const CMD_CC As String = "CC"
    Public Const CMD_C2 As String = "C2"
    Public Const CMD_C3 As String = "C3"
    Public Const CMD_QS As String = "QS"
    Public Const CMD_QP As String = "QP"
    Public Const CMD_PW As String = "PW"
    Public Const CMD_PU As String = "PU"
    Public Const CMD_P0 As String = "P0"
    Public Const CMD_P1 As String = "P1"
    Public Const CMD_P2 As String = "P2"
    Public Const CMD_DA As String = "DA"
    Public Const CMD_GA As String = "GA"
    Public Const CMD_D2 As String = "D2"
    Public Const CMD_G2 As String = "G2"
    Public Const CMD_D3 As String = "D3"
    Public Const CMD_G3 As String = "G3"
    Public Const CMD_G0 As String = "G0"
    Public Const CMD_G1 As String = "G1"
    Public Const CMD_G4 As String = "G4"
    Public Const CMD_G5 As String = "G5"
    Public Const CMD_G6 As String = "G6"
    Public Const CMD_D6 As String = "D6"
    Public Const CMD_G8 As String = "G8"
    Public Const CMD_GS As String = "GS"
    Public Const CMD_GG As String = "GG"
    Public Const CMD_DP As String = "DP"
    Public Const CMD_B2 As String = "B2"
    Public Const CMD_B3 As String = "B3"
    Public Const CMD_B0 As String = "B0"
    Public Const CMD_B1 As String = "B1"
    Public Const CMD_B4 As String = "B4"
    Public Const CMD_B5 As String = "B5"
    Public Const CMD_B8 As String = "B8"
    Public Const CMD_BT As String = "BT"
    Public Const CMD_BR As String = "BR"
    Public Const CMD_BD As String = "BD"
    Public Const CMD_BU As String = "BU"
    Public Const CMD_BL As String = "BL"
    Public Const CMD_BA As String = "BA"
    Public Const CMD_DF As String = "DF"
    Public Const CMD_GF As String = "GF"
    Public Const CMD_BS As String = "BS"
    Public Const CMD_BG As String = "BG"
    Public Const CMD_BB As String = "BB"
    Public Const CMD_BF As String = "BF"
    Public Const CMD_BM As String = "BM"
    Public Const CMD_GM As String = "GM"
    Public Const CMD_GO As String = "GO"
    Public Const CMD_DO As String = "DO"
    Public Const CMD_PB As String = "PB"
    Public Const CMD_SN As String = "SN"
    Public Const CMD_JN As String = "JN"
    Public Const CMD_SE As String = "SE"
    Public Const CMD_SF As String = "SF"
    Public Const CMD_JF As String = "JF"
    Public Const CMD_SC As String = "SC"
    Public Const CMD_JC As String = "JC"
    Public Const CMD_SD As String = "SD"
    Public Const CMD_SJ As String = "SJ"
    Public Const CMD_JJ As String = "JJ"
    Public Const CMD_HWS As String = "HWS"
    Public Const CMD_HZ As String = "HZ"
    Public Const CMD_HW As String = "HW"
    Public Const CMD_HT As String = "HT"
    Public Const CMD_HP As String = "HP"
    Public Const CMD_YM As String = "YM"
    Public Const CMD_RP As String = "RP"
    Public Const CMD_RT As String = "RT"
    Public Const CMD_RN As String = "RN"
    Public Const CMD_RS As String = "RS"
    Public Const CMD_RZ As String = "RZ"
    Public Const CMD_GZ As String = "GZ"
    Public Const CMD_UT As String = "UT"
    Public Const CMD_BZ As String = "BZ"
    Public Const CMD_B6 As String = "B6"
    Public Const CMD_WI As String = "WI"
    Public Const CMD_SS As String = "SS"
    Public Const CMD_LD As String = "LD"
    Public Const CMD_LA As String = "LA"
    Public Const CMD_UD As String = "UD"
    Public Const CMD_UA As String = "UA"
    Public Const CMD_LT As String = "LT"
    Public Const CMD_IT As String = "IT"
    Public Const CMD_LM As String = "LM"
    Public Const CMD_IM As String = "IM"
    Public Const CMD_LE As String = "LE"
    Public Const CMD_LS As String = "LS"
    Public Const CMD_IS As String = "IS"
    Public Const CMD_LI As String = "LI"
    Public Const CMD_IC As String = "IC"
    Public Const CMD_MA As String = "MA"
    Public Const CMD_NA As String = "NA"
    Public Const CMD_MC As String = "MC"
    Public Const CMD_NC As String = "NC"
    Public Const CMD_MD As String = "MD"
    Public Const CMD_ND As String = "ND"
    Public Const CMD_ME As String = "ME"
    Public Const CMD_NE As String = "NE"
    Public Const CMD_MG As String = "MG"
    Public Const CMD_NG As String = "NG"
    Public Const CMD_MH As String = "MH"
    Public Const CMD_NH As String = "NH"
    Public Const CMD_MT As String = "MT"
    Public Const CMD_NT As String = "NT"
    Public Const CMD_II As String = "II"
    Public Const CMD_HD As String = "HD"
    Public Const CMD_HU As String = "HU"
    Public Const CMD_IL As String = "IL"
    Public Const CMD_BC As String = "BC"
    Public Const CMD_GC As String = "GC"
    Public Const CMD_TD As String = "TD"
    Public Const CMD_TU As String = "TU"
    Public Const CMD_TZ As String = "TZ"
    Public Const CMD_SA As String = "SA"
    Public Const CMD_SP As String = "SP"
    Public Const CMD_GMA As String = "GMA"
    Public Const CMD_DMA As String = "DMA"
    Public Const CMD_GUM As String = "GUM"
    Public Const CMD_DUM As String = "DUM"
    Public Const CMD_NW As String = "NW"
    Public Const CMD_YG As String = "YG"
    Public Const CMD_YB As String = "YB"
    Public Const CMD_YP As String = "YP"
    Public Const CMD_JH As String = "JH"
    Public Const CMD_SR As String = "SR"
    Public Const CMD_JR As String = "JR"
    Public Const CMD_GRM As String = "GRM"
    Public Const CMD_SAP As String = "SAP"
    Public Const CMD_GPWM As String = "GPWM"
    Public Const CMD_DPWM As String = "DPWM"
    Public Const CMD_BE As String = "BE"
    ''' <summary>
    ''' This retry count is stored as a String, so it must be converted before use as a number, for
    ''' example CInt("5") gives 5.
    ''' </summary>
    Public Const nTentativi As String = "5"
#End Region
#Region "MESSAGGI RICEVUTI DAL CP2110"
    Public Const ANS_ER As String = "ER"
    '<--- PROTOCOLLO "NMEA" 0183
    Public Const ANS_E0 As String = "E0"
    Public Const ANS_E1 As String = "E1"
    Public Const ANS_E3 As String = "E3"
    Public Const ANS_E4 As String = "E4"
    Public Const ANS_E5 As String = "E5"
    Public Const ANS_E6 As String = "E6"
    Public Const ANS_E7 As String = "E7"
    Public Const ANS_E8 As String = "E8"
    Public Const ANS_EU As String = "EU"
    Public Const ANS_EV As String = "EV"
    Public Const ANS_EW As String = "EW"
    Public Const ANS_EA As String = "EA"
    Public Const ANS_EC As String = "EC"
    Public Const ANS_EL As String = "EL"
    Public Const ANS_EI As String = "EI"
    Public Const ANS_ED As String = "ED"
    Public Const ANS_ET As String = "ET"
    ''' <summary>
    ''' These single-character replies share values with the AMBIENTE constants and ANS_SINC_0 ("1"
    ''' equals AMBIENTE_USER, "3" equals AMBIENTE_FACTORY). A plain string comparison matches both,
    ''' so only the context of the exchange tells which one is meant.
    ''' </summary>
    Public Const ANS_1 As String = "1"
    Public Const ANS_2 As String = "2"
    Public Const ANS_3 As String = "3"
    Public Const ANS_4 As String = "4"
    Public Const ANS_6 As String = "6"
    Public Const ANS_D As String = "D"
    Public Const ANS_W As String = "W"
    Public Const ANS_M As String = "M"
    '<----DISTESSO DEVICE PER TUTTI OUESTI AMBIENTI
    Public Const AMBIENTE_FACTORY As String = "3"
    Public Const AMBIENTE_ADMIN As String = "2"
    Public Const AMBIENTE_USER As String = "1"
    Public Const AMBIENTE_BASE As String = "0"
    Public Const ANS_SINC_0 As String = "0"
#End Region

#Region "CONFIG HID WIN32"
    ''' <summary>
    ''' The line settings are kept as text, and m_baudRate is a separate UInteger that does not
    ''' follow m_edit_baudrate. "115200" has to be parsed into it.
    ''' </summary>
    Public m_edit_baudrate As String = "115200"
    Public m_comboDeviceList As String
    Public m_comboDataBits As String = "8"
    Public m_comboParity As String = "None"
    Public m_comboStopBits As String = "1"
    Public m_comboFlowControl As String = "None"
    ''' <summary>
    ''' READ_TIMEOUT and READ_TIMER_ELAPSE are separate constants that both equal 50, so changing
    ''' one leaves the other as it is.
    ''' </summary>
    Public Const READ_TIMEOUT As System.UInt32 = 50
    Public Const WRITE_TIMEOUT As System.UInt32 = 2000
    Public m_baudRate As UInteger
    Public m_hidUart As UInteger
    Public m_edit_partNumber As UInteger
    Public m_edit_version As UInteger
    Public Const READ_TIMER_ID As UInteger = 1
    Public Const READ_TIMER_ELAPSE As UInteger = 50
    Public Const READ_SIZE As UInteger = 1000
#End Region
#Region "CONFIG XMODEM"
    Public fg_abort_xmodem As Boolean = False
    ''' <summary>
    ''' VB array bounds are inclusive, so (128 + 3) gives indices 0 to 131, which is 132 bytes: 128
    ''' data bytes plus the four framing bytes in the note. One shared array serves every packet, so
    ''' its contents carry over until overwritten.
    ''' </summary>
    Public xbuff(128 + 3) As Byte ' data + (SOH/STX PAD) + SEQ + SEQ-CMPL + CKSUM
    Public Const TIMEOUT_loader As Integer = 10 '1 secondo = 100 mseconds
    Public timeout_rx As Integer

    ''' <summary>
    ''' These indices run from 0 to 11 across this region and the next, with no repeats. They are
    ''' fields rather than Const, so any code can reassign them.
    ''' </summary>
    Public IDC_EDIT_VID As Int32 = 0
    Public IDC_EDIT_PID As Int32 = 1
    Public IDC_EDIT_SERIAL As Int32 = 2
    Public IDC_EDIT_PATH As Int32 = 3
    Public IDC_EDIT_PART_NUMBER As Int32 = 4
    Public IDC_EDIT_VERSION As Int32 = 5
    Public IDC_EDIT_MFR As Int32 = 6
    Public IDC_EDIT_PRODUCT As Int32 = 7
    Public IDC_CHECK_CONNECT As Int32 = 8

#End Region
#Region "BUFFER EDITING"
    Public IDC_RadioButton_ASCII As Int32 = 9
    Public IDC_RADIO_HEX As Int32 = 10
    Public IDC_RADIO_ASCII As Int32 = 11
    ''' <summary>
    ''' 32767 is Int16.MaxValue.
    ''' </summary>
    Public HEX_EDIT_LIMIT_SIZE As Int32 = 32767
#End Region
#Region "VID e PID"
    Public fg_connect As Boolean = True
    Public VID As UInt16 = &H10C4
    ''' <summary>
    ''' &amp;HEA80 is 60032, which fits UInt16 (maximum 65535) but exceeds Int16 (maximum 32767).
    ''' </summary>
    Public PID As UInt16 = &HEA80
    Public NomeProgramma As String = "Terminal"
#End Region
#Region "CONFIG e LOGFILE"
    Public LabelToView As String = ""
    Public LogFileName As String = "LogFile.txt"
    Public LogFilePath As String = ""
    Public transferProtocol As String = "Xmodem" 'default Xmodem
    Public TipoConnessione As String = "CONN_MODE=0" 'default TCP/IP
    Public TcpPort As String = "1470"
    Public TcpAddress As String = "127.0.0.1" 'default loopback
    ''' <summary>
    ''' Unlike the Boolean fg_ flags, this is an Int32 that starts at -1, so tests on it must
    ''' compare numbers rather than treat it as True or False.
    ''' </summary>
    Public fg_tcp_connect As Int32 = -1

#End Region

#Region "CONFIG TELEMATIC"
    ''' <summary>
    ''' These start cleared: False, empty strings and a zero error count, until other code sets
    ''' them.
    ''' </summary>
    Public fg_timeout As Boolean = False
    Public pathRicevoFile As String = ""
    Public tipoFunzionamento As String = ""
    Public fg_parsing_enable As Boolean = False
    Public fg_new_command As Boolean = False
    Public bit_error As Integer = 0
#End Region


    Public fg_password_ok As Boolean = False
    ''' <summary>
    ''' Module members are found before imported namespaces, so an unqualified Environment in this
    ''' project binds to this Integer. The framework class must be written as System.Environment.
    ''' </summary>
    Public Environment As Integer = 0

End Module
