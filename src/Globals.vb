''' <summary>
''' Holds the program's shared state: model constant blocks, radio type and memory-map codes, EEPROM
''' byte addresses, tone and frequency tables, serial settings, and fixed-length record layouts for
''' Visual Basic file I/O. LoadRadioList fills the model combo box on frmMain and the first five
''' RadioList slots together, so a combo index, that slot's DropDownPos and its array index are the
''' same number. The three Search functions then read RadioList and report the chosen slot through
''' the module field SearchResult, returning only whether a match was found. LoadRadioList therefore
''' has to run before any search.
''' </summary>
Module Globals
    ''' <summary>
    ''' Starts True, and every slot LoadRadioList fills also has MURS set to True.
    ''' </summary>
    Public MURS_Programmer As Boolean = True
    ''' <summary>
    ''' Has no As clause, so at module level its type is Object holding a string; string members
    ''' used on it are late-bound, which compiles only with Option Strict Off.
    ''' </summary>
    Public AppPath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\TORVEVAN"

    ''' <summary>
    ''' Being a Const set to False, any If MyDebug block still compiles but never runs; turning it
    ''' on needs a rebuild, not a runtime setting.
    ''' </summary>
    Public Const MyDebug As Boolean = False
    Public ProgramAll As Boolean = False

    ''' <summary>
    ''' Fixed-size record for Visual Basic file I/O, where FilePut and FileGet honour VBFixedString
    ''' and VBFixedArray. The attributes fix only the size in the file; Future and Buf start as
    ''' Nothing and must be allocated to the matching sizes before a record is written.
    ''' </summary>
    Public Structure Radio2DataType
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public FileID As String
        Public RadioType As Byte
        <VBFixedString(25), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=25)> Public ModelName As String
        Public fwrev As Single
        ''' <summary>
        ''' VBFixedArray takes an upper bound, so 12 means 13 bytes, indexes 0 to 12.
        ''' </summary>
        <VBFixedArray(12)> Public Future() As Byte
        Public BufLen As Short
        ''' <summary>
        ''' Upper bound 1023 gives 1024 bytes, the same as the EepromBytes value that LoadRadioList
        ''' gives each slot it fills, so one whole image of that size fits.
        ''' </summary>
        <VBFixedArray(1023)> Public Buf() As Byte
    End Structure

    ''' <summary>
    ''' Larger form of Radio2DataType: ModelName shrinks to 18 characters, BufLen widens to Integer
    ''' and Buf holds 65537 bytes (upper bound 65536), a count a Short cannot hold since it stops at
    ''' 32767. The two records differ in size, so a file written with one layout cannot be read back
    ''' with the other.
    ''' </summary>
    Public Structure Radio3DataType
        <VBFixedString(10), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public FileID As String
        Public RadioType As Byte
        <VBFixedString(18), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=18)> Public ModelName As String
        Public fwrev As Single
        <VBFixedArray(12)> Public Future() As Byte
        Public BufLen As Integer
        <VBFixedArray(65536)> Public Buf() As Byte
    End Structure

    ''' <summary>
    ''' None of the five arrays is sized here; each must be allocated before use, and code that
    ''' walks them with a shared index needs all five to be at least that long.
    ''' </summary>
    Public Structure Print_Data
        Public P_data() As String
        Public P_font() As Font
        Public P_brush() As Brush
        Public P_x() As Integer
        Public P_y() As Integer
    End Structure

    Public strarg As String = ""
    Public DoAutoRead As Boolean = False
    Public TerminalWinVis As Boolean = False
    Public DigitalAudioEn As Boolean = True

    ''' <summary>
    ''' Assigning one of these records to the other copies the fixed fields, but Future and Buf are
    ''' array references, so after such an assignment both records share the same byte arrays until
    ''' one is reallocated.
    ''' </summary>
    Public DestRadio As Radio2DataType
    Public SourceRadio2 As Radio2DataType
    Public P_Data As Print_Data

    ''' <summary>
    ''' Assigning one IniDataType to the other copies every field, because all six are value types
    ''' or immutable strings, so TempIniData can be changed without touching IniData until it is
    ''' copied over.
    ''' </summary>
    Public IniData As IniDataType
    Public TempIniData As IniDataType

    ''' <summary>
    ''' Module-level Short, while IniDataType.CurrComPort is Integer; moving a saved value into this
    ''' field narrows it and overflows above 32767.
    ''' </summary>
    Public CurrComPort As Short = 0
    Public USBComPort As Short = 0
    Public ConnType As Short = 0
    Public CurrFingerCode As String
    Public ProgCfg As Byte
    Public ComSpeed As Integer
    Public iniCfg1 As Byte
    Public iniCfg2 As Byte
    Public Reading As Boolean = False
    Public Read_Radio As Boolean = False

    Public WavFileLocation As String = ""
    Public SNDFileLocation As String = ""
    Public Const MAX_SCANNED_SYSTEMS As Short = 10
    ''' <summary>
    ''' Narrow is 1 and Wide is 0, so a bandwidth setting left at its default or read back as zero
    ''' counts as Wide.
    ''' </summary>
    Public Const Narrow As Short = 1
    Public Const Wide As Short = 0

    ''' <summary>
    ''' Each model has a block of constants. _STR is the combo box text, _DDPOS its combo position,
    ''' _MODEL the code compared with the radio's model, and _FWREV its revision. Only the five
    ''' M-variant blocks feed RadioList. DDPOS and ID values in the other blocks overlap theirs
    ''' (ALLARIA447D_DDPOS and PBS147M_DDPOS are both 2), so adding a model to the list needs positions
    ''' that are not already in use.
    ''' </summary>
    Public Const ALLARIA147D_STR As String = "ALLARIA-147D VHF Base Station, JOBCOM Display Series"
    Public Const ALLARIA147D_FWREV As Double = 37.01
    Public Const ALLARIA147D_DDPOS As Short = 0
    Public Const ALLARIA147D_FNAM As String = "ALLARIA-147D"
    Public Const ALLARIA147D_NAM As String = "ALLARIA-147D"
    Public Const ALLARIA147D As Short = 0
    Public Const ALLARIA147D_I As Short = ALLARIA147D
    ''' <summary>
    ''' ALLARIA_PBS_37 is declared further down; Visual Basic constants may refer forward, and every
    ''' _RTYPE constant in these blocks resolves to that same value, 37.
    ''' </summary>
    Public Const ALLARIA147D_RTYPE As Short = ALLARIA_PBS_37
    Public Const ALLARIA147D_MODEL As Integer = 4

    Public Const ALLARIA147M_STR As String = "ALLARIA-147M VHF Base Station, JOBCOM Display Series"
    Public Const ALLARIA147M_FWREV As Double = 37.01
    Public Const ALLARIA147M_DDPOS As Short = 0
    Public Const ALLARIA147M As Short = 0
    Public Const ALLARIA147M_I As Short = ALLARIA147M
    Public Const ALLARIA147M_FNAM As String = "ALLARIA-147M"
    Public Const ALLARIA147M_NAM As String = "ALLARIA-147M"
    Public Const ALLARIA147M_RTYPE As Short = ALLARIA_PBS_37
    Public Const ALLARIA147M_MODEL As Integer = 20

    Public Const ALLARIA447D_STR As String = "ALLARIA-447D UHF Base Station, JOBCOM Display Series"
    Public Const ALLARIA447D_FWREV As Double = 37.01
    Public Const ALLARIA447D_DDPOS As Short = 2
    Public Const ALLARIA447D_FNAM As String = "ALLARIA-447D"
    Public Const ALLARIA447D_NAM As String = "ALLARIA-447D"
    Public Const ALLARIA447D As Short = 2
    Public Const ALLARIA447D_I As Short = ALLARIA447D
    Public Const ALLARIA447D_RTYPE As Short = ALLARIA_PBS_37
    Public Const ALLARIA447D_MODEL As Integer = 5

    Public Const ALLARIA147DA_STR As String = "ALLARIA-147D-A VHF Base Station, JOBCOM Display Series, Auto On"
    Public Const ALLARIA147DA_FWREV As Double = 37.01
    Public Const ALLARIA147DA_DDPOS As Short = 3
    Public Const ALLARIA147DA_FNAM As String = "ALLARIA-147D-A"
    Public Const ALLARIA147DA_NAM As String = "ALLARIA-147D-A"
    Public Const ALLARIA147DA As Short = 3
    Public Const ALLARIA147DA_I As Short = ALLARIA147DA
    Public Const ALLARIA147DA_RTYPE As Short = ALLARIA_PBS_37
    Public Const ALLARIA147DA_MODEL As Integer = 132

    Public Const ALLARIA147MA_STR As String = "ALLARIA-147M-A VHF Base Station, JOBCOM Display Series, Auto On"
    Public Const ALLARIA147MA_FWREV As Double = 37.01
    Public Const ALLARIA147MA_DDPOS As Short = 1
    Public Const ALLARIA147MA As Short = 1
    Public Const ALLARIA147MA_I As Short = ALLARIA147MA
    Public Const ALLARIA147MA_FNAM As String = "ALLARIA-147M-A"
    Public Const ALLARIA147MA_NAM As String = "ALLARIA-147M-A"
    Public Const ALLARIA147MA_RTYPE As Short = ALLARIA_PBS_37
    Public Const ALLARIA147MA_MODEL As Integer = 148

    Public Const ALLARIA447DA_STR As String = "ALLARIA-447D-A UHF Base Station, JOBCOM Display Series, Auto On"
    Public Const ALLARIA447DA_FWREV As Double = 37.01
    Public Const ALLARIA447DA_DDPOS As Short = 5
    Public Const ALLARIA447DA_FNAM As String = "ALLARIA-447D-A"
    Public Const ALLARIA447DA_NAM As String = "ALLARIA-447D-A"
    Public Const ALLARIA447DA As Short = 5
    Public Const ALLARIA447DA_I As Short = ALLARIA447DA
    Public Const ALLARIA447DA_RTYPE As Short = ALLARIA_PBS_37
    Public Const ALLARIA447DA_MODEL As Integer = 133

    Public Const ALLARIA147DCA_STR As String = "ALLARIA-147D-CANADA VHF Base Station, JOBCOM Display Series"
    Public Const ALLARIA147DCA_FWREV As Double = 37.01
    Public Const ALLARIA147DCA_DDPOS As Short = 7
    Public Const ALLARIA147DCA_FNAM As String = "ALLARIA-147D-CANADA"
    Public Const ALLARIA147DCA_NAM As String = "ALLARIA-147D-CANADA"
    Public Const ALLARIA147DCA As Short = 7
    Public Const ALLARIA147DCA_I As Short = ALLARIA147DCA
    Public Const ALLARIA147DCA_RTYPE As Short = ALLARIA_PBS_37
    Public Const ALLARIA147DCA_MODEL As Integer = 68

    Public Const ALLARIA447DCA_STR As String = "ALLARIA-447D-CANADA UHF Base Station, JOBCOM Display Series"
    Public Const ALLARIA447DCA_FWREV As Double = 37.01
    Public Const ALLARIA447DCA_DDPOS As Short = 8
    Public Const ALLARIA447DCA_FNAM As String = "ALLARIA-447D-CANADA"
    Public Const ALLARIA447DCA_NAM As String = "ALLARIA-447D-CANADA"
    Public Const ALLARIA447DCA As Short = 8
    Public Const ALLARIA447DCA_I As Short = ALLARIA447DCA
    Public Const ALLARIA447DCA_RTYPE As Short = ALLARIA_PBS_37
    Public Const ALLARIA447DCA_MODEL As Integer = 69

    Public Const ALLARIA447DCA_GMRS_STR As String = "ALLARIA-447D-CANADA-GMRS UHF Base Station, JOBCOM Display Series"
    Public Const ALLARIA447DCA_GMRS_FWREV As Double = 37.06
    Public Const ALLARIA447DCA_GMRS_DDPOS As Short = 9
    Public Const ALLARIA447DCA_GMRS_FNAM As String = "ALLARIA-447D-CANADA-GMRS"
    Public Const ALLARIA447DCA_GMRS_NAM As String = "ALLARIA-447D-CANADA-GMRS"
    Public Const ALLARIA447DCA_GMRS As Short = 9
    Public Const ALLARIA447DCA_GMRS_I As Short = ALLARIA447DCA_GMRS
    Public Const ALLARIA447DCA_GMRS_RTYPE As Short = ALLARIA_PBS_37
    ''' <summary>
    ''' This value, 37, is also what LoadRadioList stores as FamilyType in all five slots it fills,
    ''' so changing it changes their family code as well as this model's code.
    ''' </summary>
    Public Const ALLARIA447DCA_GMRS_MODEL As Integer = 37

    Public Const ALLARIA447DCA_GMRS_A_STR As String = "ALLARIA-447D-CANADA-GMRS-A UHF Base Station, JOBCOM Display Series, Auto On"
    Public Const ALLARIA447DCA_GMRS_A_FWREV As Double = 37.06
    Public Const ALLARIA447DCA_GMRS_A_DDPOS As Short = 10
    Public Const ALLARIA447DCA_GMRS_A_FNAM As String = "ALLARIA-447D-CANADA-GMRS-A"
    Public Const ALLARIA447DCA_GMRS_A_NAM As String = "ALLARIA-447D-CANADA-GMRS-A"
    Public Const ALLARIA447DCA_GMRS_A As Short = 10
    Public Const ALLARIA447DCA_GMRS_A_I As Short = ALLARIA447DCA_GMRS_A
    Public Const ALLARIA447DCA_GMRS_A_RTYPE As Short = ALLARIA_PBS_37
    Public Const ALLARIA447DCA_GMRS_A_MODEL As Integer = 165

    Public Const PBS147D_STR As String = "PBS-147D VHF Base Station, Patriot Display Series"
    Public Const PBS147D_FWREV As Double = 37.01
    Public Const PBS147D_DDPOS As Short = 12
    Public Const PBS147D_FNAM As String = "PBS-147D"
    Public Const PBS147D_NAM As String = "PBS-147D"
    Public Const PBS147D As Short = 12
    Public Const PBS147D_I As Short = PBS147D
    Public Const PBS147D_RTYPE As Short = ALLARIA_PBS_37
    Public Const PBS147D_MODEL As Integer = 0

    Public Const PBS147M_STR As String = "PBS-147M VHF Base Station, Patriot Display Series"
    Public Const PBS147M_FWREV As Double = 37.01
    Public Const PBS147M_DDPOS As Short = 2
    Public Const PBS147M As Short = 2
    Public Const PBS147M_I As Short = PBS147M
    Public Const PBS147M_FNAM As String = "PBS-147M"
    Public Const PBS147M_NAM As String = "PBS-147M"
    Public Const PBS147M_RTYPE As Short = ALLARIA_PBS_37
    Public Const PBS147M_MODEL As Integer = 16

    Public Const PBS447D_STR As String = "PBS-447D UHF Base Station, Patriot Display Series"
    Public Const PBS447D_FWREV As Double = 37.01
    Public Const PBS447D_DDPOS As Short = 14
    Public Const PBS447D_FNAM As String = "PBS-447D"
    Public Const PBS447D_NAM As String = "PBS-447D"
    Public Const PBS447D As Short = 14
    Public Const PBS447D_I As Short = PBS447D
    Public Const PBS447D_RTYPE As Short = ALLARIA_PBS_37
    Public Const PBS447D_MODEL As Integer = 1

    Public Const PBS147DCA_STR As String = "PBS-147D-CANADA VHF Base Station, Patriot Display Series"
    Public Const PBS147DCA_FWREV As Double = 37.01
    Public Const PBS147DCA_DDPOS As Short = 16
    Public Const PBS147DCA_FNAM As String = "PBS-147D-CANADA"
    Public Const PBS147DCA_NAM As String = "PBS-147D-CANADA"
    Public Const PBS147DCA As Short = 16
    Public Const PBS147DCA_I As Short = PBS147DCA
    Public Const PBS147DCA_RTYPE As Short = ALLARIA_PBS_37
    Public Const PBS147DCA_MODEL As Integer = 64

    Public Const PBS447DCA_STR As String = "PBS-447D-CANADA UHF Base Station, Patriot Display Series"
    Public Const PBS447DCA_FWREV As Double = 37.01
    Public Const PBS447DCA_DDPOS As Short = 17
    Public Const PBS447DCA_FNAM As String = "PBS-447D-CANADA"
    Public Const PBS447DCA_NAM As String = "PBS-447D-CANADA"
    Public Const PBS447DCA As Short = 17
    Public Const PBS447DCA_I As Short = PBS447DCA
    Public Const PBS447DCA_RTYPE As Short = ALLARIA_PBS_37
    Public Const PBS447DCA_MODEL As Integer = 65

    Public Const NRB147D_STR As String = "NRB-147D NetworkReady LMR VHF Base Station"
    Public Const NRB147D_FWREV As Double = 37.01
    Public Const NRB147D_DDPOS As Short = 19
    Public Const NRB147D_FNAM As String = "NRB-147D"
    Public Const NRB147D_NAM As String = "NRB-147D"
    Public Const NRB147D As Short = 19
    Public Const NRB147D_I As Short = NRB147D
    Public Const NRB147D_RTYPE As Short = ALLARIA_PBS_37
    Public Const NRB147D_MODEL As Integer = 8

    Public Const NRB147DM_STR As String = "NRB-147M NetworkReady LMR VHF Base Station"
    Public Const NRB147DM_FWREV As Double = 37.01
    Public Const NRB147DM_DDPOS As Short = 3
    Public Const NRB147DM As Short = 3
    Public Const NRB147DM_I As Short = NRB147DM
    Public Const NRB147DM_FNAM As String = "NRB-147M"
    Public Const NRB147DM_NAM As String = "NRB-147M"
    Public Const NRB147DM_RTYPE As Short = ALLARIA_PBS_37
    Public Const NRB147DM_MODEL As Integer = 24

    Public Const NRB447D_STR As String = "NRB-447D NetworkReady LMR UHF Base Station"
    Public Const NRB447D_FWREV As Double = 37.01
    Public Const NRB447D_DDPOS As Short = 21
    Public Const NRB447D_FNAM As String = "NRB-447D"
    Public Const NRB447D_NAM As String = "NRB-447D"
    ''' <summary>
    ''' This block names its ID constant NRB447D_IN rather than NRB447D; the _I alias below points
    ''' at it, so code reaching this model by ID uses NRB447D_IN or NRB447D_I.
    ''' </summary>
    Public Const NRB447D_IN As Short = 21
    Public Const NRB447D_I As Short = NRB447D_IN
    Public Const NRB447D_RTYPE As Short = ALLARIA_PBS_37
    Public Const NRB447D_MODEL As Integer = 9

    Public Const R147_STR As String = "R-147 VHF Base Station, Wireless Intercom"
    Public Const R147_FWREV As Double = 37.04
    Public Const R147_DDPOS As Short = 23
    Public Const R147_FNAM As String = "R-147"
    Public Const R147_NAM As String = "R-147"
    Public Const R147 As Short = 23
    Public Const R147_I As Short = R147
    Public Const R147_RTYPE As Short = ALLARIA_PBS_37
    Public Const R147_MODEL As Integer = 2

    Public Const R147M_STR As String = "R-147M VHF Base Station, Wireless Intercom"
    Public Const R147M_FWREV As Double = 37.04
    Public Const R147M_DDPOS As Short = 4
    Public Const R147M As Short = 4
    Public Const R147M_I As Short = R147M
    Public Const R147M_FNAM As String = "R-147M"
    Public Const R147M_NAM As String = "R-147M"
    Public Const R147M_RTYPE As Short = ALLARIA_PBS_37
    Public Const R147M_MODEL As Integer = 18

    Public Const R447_STR As String = "R-447 UHF Base Station, Wireless Intercom"
    Public Const R447_FWREV As Double = 37.04
    Public Const R447_DDPOS As Short = 25
    Public Const R447_FNAM As String = "R-447"
    Public Const R447_NAM As String = "R-447"
    Public Const R447 As Short = 25
    Public Const R447_I As Short = R447
    Public Const R447_RTYPE As Short = ALLARIA_PBS_37
    Public Const R447_MODEL As Integer = 3

    Public Const R147CA_STR As String = "R-147-CANADA VHF Base Station, Wireless Intercom"
    Public Const R147CA_FWREV As Double = 37.04
    Public Const R147CA_DDPOS As Short = 27
    Public Const R147CA_FNAM As String = "R-147-CANADA"
    Public Const R147CA_NAM As String = "R-147-CANADA"
    Public Const R147CA As Short = 27
    Public Const R147CA_I As Short = R147CA
    Public Const R147CA_RTYPE As Short = ALLARIA_PBS_37
    Public Const R147CA_MODEL As Integer = 66

    Public Const R447CA_STR As String = "R-447-CANADA UHF Base Station, Wireless Intercom"
    Public Const R447CA_FWREV As Double = 37.04
    Public Const R447CA_DDPOS As Short = 28
    Public Const R447CA_FNAM As String = "R-447-CANADA"
    Public Const R447CA_NAM As String = "R-447-CANADA"
    Public Const R447CA As Short = 28
    Public Const R447CA_I As Short = R447CA
    Public Const R447CA_RTYPE As Short = ALLARIA_PBS_37
    Public Const R447CA_MODEL As Integer = 67

    ''' <summary>
    ''' UHF is 0, so a RadioListItemType whose Band was never set reads as UHF; LoadRadioList sets
    ''' VHF_BAND in all five slots it fills.
    ''' </summary>
    Public Const UHF_BAND As Short = 0
    Public Const VHF_BAND As Short = 1
    Public Const NoPwrSet As Short = 0
    Public Const HiLoPerChan As Short = 1
    Public Const NoCompand As Short = 0
    Public Const RadioCompand As Short = 1
    ''' <summary>
    ''' Processor codes are not in declaration order (MOTGR8 is 1, ATMEGA8 is 2), so match them by
    ''' name, not position. All five slots filled by LoadRadioList use KL27, which is 5.
    ''' </summary>
    Public Const ATMEGA8 As Short = 2
    Public Const MOTGR8 As Short = 1
    Public Const MOTAP16 As Short = 3
    Public Const KL25 As Short = 4
    Public Const KL27 As Short = 5

    Public Const BD_PW As String = "<password>"
    ''' <summary>
    ''' Values equal the Win32 process priority-class flags of the same names, so a member can be
    ''' passed where Windows expects a priority class.
    ''' </summary>
    Public Enum PRIORITY_CLASS
        NORMAL_PRIORITY_CLASS = &H20
        IDLE_PRIORITY_CLASS = &H40
        HIGH_PRIORITY_CLASS = &H80
        REALTIME_PRIORITY_CLASS = &H100
    End Enum

    Public LastPW As String = ""
    Public PWPPassed As Boolean = False


    ''' <summary>
    ''' Single, as are the fwrev fields of the records and of RadioListItemType, while the _FWREV
    ''' constants are Double; 37.01 stored as a Single is not exactly 37.01, so revision differences
    ''' can carry tiny fractions.
    ''' </summary>
    Public fwrev As Single
    Public NXDN_fwrev As Short

    Public RadioType As Byte
    ''' <summary>
    ''' Radio type codes; the largest, 46, fits the Byte fields that hold a type. The codes are not
    ''' contiguous (8 and 10 to 13 are not assigned), and SST444V600 reuses 5 rather than taking a
    ''' new value.
    ''' </summary>
    Public Const SST454 As Short = 1
    Public Const RTX454 As Short = 2
    Public Const JMX444 As Short = 3
    Public Const JMX141 As Short = 4
    Public Const SST444 As Short = 5
    Public Const SST444D As Short = 6
    Public Const JMX141D As Short = 7
    Public Const PBS446D As Short = 9
    Public Const JMX141X As Short = 14
    Public Const SST444X As Short = 15
    Public Const PBS446X As Short = 16
    Public Const RQX456 As Short = 18
    Public Const RQX457 As Short = 20

    Public Const JMX446X As Short = 19
    Public Const PBS446X2 As Short = 29
    Public Const PBS446X3 As Short = 31
    Public Const ALLARIA_PBS_37 As Short = 37
    Public Const RQX411RDA As Short = 38
    Public Const RQX411RDA_NX As Short = 41
    Public MemMapId As Short
    Public Const SST444V600 As Short = SST444
    Public Const JMX141V460 As Short = 30
    Public Const JMX141V1401 As Short = 40
    ''' <summary>
    ''' MemMapId code that LoadRadioList gives to all five slots it fills.
    ''' </summary>
    Public Const JBSPBSV3701 As Short = 42
    Public Const RQX111V3801 As Short = 45
    Public Const RQX111V4101 As Short = 46

    ''' <summary>
    ''' Each command is a three-character string, an asterisk and two digits, so code that builds or
    ''' compares them must keep that exact width.
    ''' </summary>
    Public Const cmd_Write As String = "*02"
    Public Const cmd_Read As String = "*03"
    Public Const cmd_RCD_Msg As String = "*60"
    Public Const cmd_Play_Msg As String = "*61"
    Public Const cmd_Write_Flash As String = "*96"
    Public Const cmd_Read_Flash As String = "*97"
    Public Const cmd_Read_NXDN_fwrev As String = "*67"

    ''' <summary>
    ''' Numeric codes 0 to 9 with 4 to 6 not assigned; Nack is 0, so a zeroed reply byte compares
    ''' equal to Command_Nack.
    ''' </summary>
    Public Const Command_Nack As Integer = &H0
    Public Const Command_Ack As Integer = &H1
    Public Const Command_Read_PM As Integer = &H2
    Public Const Command_Write_PM As Integer = &H3
    Public Const Command_Write_CM As Integer = &H7
    Public Const Command_Reset As Integer = &H8
    Public Const Command_Read_ID As Integer = &H9

    ''' <summary>
    ''' Upper bounds 176128 and 3 give 176129 by 4 elements, 704,516 bytes, allocated when the
    ''' module is first used whether or not the array is ever filled.
    ''' </summary>
    Public NXDN_Srec_image(176128, 3) As Byte
    Public Echo3 As String
    Public EndofSRecord As Integer

    ''' <summary>
    ''' Created once, on the module's first use, and shared; properties such as Filter, FileName and
    ''' InitialDirectory set on one use are still in place on the next unless reset.
    ''' </summary>
    Public open_HEXFileDialog As New OpenFileDialog

    ''' <summary>
    ''' Points to a different ApplicationData subfolder from AppPath ("ALLARIA_PCPS" versus
    ''' "TORVEVAN").
    ''' </summary>
    Public MyPath As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\ALLARIA_PCPS" ' this is the directory $(AppPath)\Application Data\ALLARIA_PCPS
    ''' <summary>
    ''' MyPath2 and MyPath3 are built from the 32-bit Program Files folder, not from ApplicationData
    ''' like MyPath and AppPath.
    ''' </summary>
    Public MyPath2 As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) & "\Ralredor Programmer"
    Public MyPath3 As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86) & "\ALLARIA_PCPS"
    Public ByteBuffer2() As Byte
    Public ModelName As String
    Public ModelNumber As Byte = 0
    Public BaseStation As Boolean
    Public VHFmodel As Boolean
    Public CallBox As Boolean
    Public CAN As Boolean
    Public CAN_GMRS As Boolean
    Public MURS As Boolean
    Public R_Series As Boolean
    Public NRB_Series As Boolean
    Public Narr_3125_Model As Boolean = False
    Public UpdatedTable As Boolean = False
    Public AutoOn As Boolean
    Public comavail As Boolean
    ''' <summary>
    ''' Upper bound 256 gives 257 slots, indexes 0 to 256.
    ''' </summary>
    Public AvComPorts(256) As String
    Public TwoToneEncode As Boolean
    Public TwoToneDecode As Boolean
    Public PQCDecodeEn As Boolean
    Public DTMFEncode As Boolean
    Public SelCallEncode As Boolean
    Public ScanChan As Boolean
    Public Zfixed As Boolean
    Public NChanfixed As Boolean
    Public Compand As Byte
    Public Companding As Boolean = False
    Public PWR_adj As Byte
    Public ProcType As Byte
    Public FamilyType As Byte
    Public N_Table_Freqs As Short
    Public SevenSerEn As Boolean
    Public WidebandEn As Boolean

    ''' <summary>
    ''' Inside SearchByDD_Index the parameter named Index hides this module field, so that function
    ''' never reads or changes it.
    ''' </summary>
    Public Index As Integer
    Public TblNumb As String
    Public chanselect As Short = 1
    ''' <summary>
    ''' 29 entries, indexes 0 to 28; the values jump from &amp;H12 to &amp;H18, so past the first 16
    ''' entries an index is not the value minus a fixed offset.
    ''' </summary>
    Public VHF_Freq_Table() As Byte = {
    &H3, &H4, &H5, &H6, &H7, &H8, &H9, &HA, &HB, &HC, &HD, &HE, &HF, &H10, &H11, &H12, &H18, &H19, &H1A, &H1B, &H1C, &H1D, &H1E, &H1F, &H20, &H21, &H22, &H23, &H24
    }

    ''' <summary>
    ''' 114 entries with consecutive values from &amp;H9 to &amp;H7A, so entry i holds i + 9: index
    ''' 0 is &amp;H9 and index 113 is &amp;H7A.
    ''' </summary>
    Public UHF_Freq_Table() As Byte = {
        &H9, &HA, &HB, &HC, &HD, &HE, &HF,
        &H10, &H11, &H12, &H13, &H14, &H15, &H16, &H17, &H18, &H19, &H1A, &H1B, &H1C, &H1D, &H1E, &H1F,
        &H20, &H21, &H22, &H23, &H24, &H25, &H26, &H27, &H28, &H29, &H2A, &H2B, &H2C, &H2D, &H2E, &H2F,
        &H30, &H31, &H32, &H33, &H34, &H35, &H36, &H37, &H38, &H39, &H3A, &H3B, &H3C, &H3D, &H3E, &H3F,
        &H40, &H41, &H42, &H43, &H44, &H45, &H46, &H47, &H48, &H49, &H4A, &H4B, &H4C, &H4D, &H4E, &H4F,
        &H50, &H51, &H52, &H53, &H54, &H55, &H56, &H57, &H58, &H59, &H5A, &H5B, &H5C, &H5D, &H5E, &H5F,
        &H60, &H61, &H62, &H63, &H64, &H65, &H66, &H67, &H68, &H69, &H6A, &H6B, &H6C, &H6D, &H6E, &H6F,
        &H70, &H71, &H72, &H73, &H74, &H75, &H76, &H77, &H78, &H79, &H7A
    }

    Public Const NTABS As Integer = 2
    Public Const NTABS2 As Integer = 32
    Public Const NTABS3 As Integer = 40
    Public Const NTABS4 As Integer = 50
    Public Const NTABS5 As Integer = 7
    Public Const NTABS6 As Integer = 20

    ''' <summary>
    ''' Five entries, indexes 0 to 4, not in ascending order: the two 154 values come first, then
    ''' the three 151 values.
    ''' </summary>
    Public MURS_Freq_Tbl() As Double = {
        154.6, 154.57, 151.82, 151.88, 151.94
    }

    ''' <summary>
    ''' Indexes 0 to 51 are tone entries carrying their own index as a two-digit prefix; indexes 52
    ''' to 155 are 104 digital codes without a prefix. Indexes 0 and 44 both read None. From index
    ''' 39 the tone values are no longer ascending (index 39 is 69.4, after 250.3), so sorting the
    ''' list would break the index-to-code match.
    ''' </summary>
    Public QC_DQC_Table() As String =
    {"00 None", "01 QC 67", "02 QC 71.9", "03 QC 74.4", "04 QC 77.0", "05 QC 79.7", "06 QC 82.5", "07 QC 85.4", _
     "08 QC 88.5", "09 QC 91.5", "10 QC 94.8", "11 QC 97.4", "12 QC 100.0", "13 QC 103.5", "14 QC 107.2", "15 QC 110.9", _
    "16 QC 114.8", "17 QC 118.8", "18 QC 123.0", "19 QC 127.3", "20 QC 131.8", "21 QC 136.5", "22 QC 141.3", "23 QC 146.2", _
    "24 QC 151.4", "25 QC 156.7", "26 QC 162.2", "27 QC 167.9", "28 QC 173.8", "29 QC 179.9", "30 QC 186.2", "31 QC 192.8", _
    "32 QC 203.5", "33 QC 210.7", "34 QC 218.1", "35 QC 225.7", "36 QC 233.6", "37 QC 241.8", "38 QC 250.3", "39 QC 69.4", _
    "40 QC 159.8", "41 QC 165.5", "42 QC 171.3", "43 QC 177.3", "44 None", "45 QC 183.5", "46 QC 189.9", "47 QC 196.6", _
    "48 QC 199.5", "49 QC 206.5", "50 QC 229.1", "51 QC 254.1", "DQC 023", "DQC 025", "DQC 026", "DQC 031", "DQC 032", _
    "DQC 036", "DQC 043", "DQC 047", "DQC 051", "DQC 053", "DQC 054", "DQC 06", "DQC 071", "DQC 072", "DQC 073", "DQC 074", _
    "DQC 114", "DQC 115", "DQC 116", "DQC 122", "DQC 125", "DQC 131", "DQC 132", "DQC 134", "DQC 143", "DQC 145", "DQC 152", _
    "DQC 155", "DQC 156", "DQC 162", "DQC 165", "DQC 172", "DQC 174", "DQC 205", "DQC 212", "DQC 223", "DQC 225", "DQC 226", _
    "DQC 243", "DQC 244", "DQC 245", "DQC 246", "DQC 251", "DQC 252", "DQC 255", "DQC 261", "DQC 263", "DQC 265", "DQC 266", _
    "DQC 271", "DQC 274", "DQC 306", "DQC 311", "DQC 315", "DQC 325", "DQC 331", "DQC 332", "DQC 343", "DQC 346", "DQC 351", _
    "DQC 356", "DQC 364", "DQC 365", "DQC 371", "DQC 411", "DQC 412", "DQC 413", "DQC 423", "DQC 431", "DQC 432", "DQC 445", _
    "DQC 446", "DQC 452", "DQC 454", "DQC 455", "DQC 462", "DQC 464", "DQC 465", "DQC 466", "DQC 503", "DQC 506", "DQC 516", _
    "DQC 523", "DQC 532", "DQC 546", "DQC 565", "DQC 606", "DQC 612", "DQC 624", "DQC 627", "DQC 631", "DQC 632", "DQC 645", _
    "DQC 654", "DQC 662", "DQC 664", "DQC 703", "DQC 712", "DQC 723", "DQC 731", "DQC 732", "DQC 734", "DQC 743", "DQC 754"}

    ''' <summary>
    ''' Index of the last tone entry, 51 QC 254.1; index 52, DQC 023, is the first digital code, so
    ''' testing an index against this constant separates the two kinds.
    ''' </summary>
    Public Const LAST_CTCSS_QC_CODE As Short = 51

    Public MyCancel As Boolean = False
    Public PassedString As String = ""
    Public NetworkReady As Boolean
    Public InBoot As Boolean = False
    Public CurrentOsVersion As String = ""
    Public OldValue As String
    Public AlignActiveFrame As String = ""
    Public NowTuning As Byte
    Public TXing As Boolean = False

    Public msgtext As String
    Public msgtitle As String
    Public UnitIDListLen As Byte
    Public GroupIDListLen As Byte
    Public StatusListLen As Byte
    Public KL25Processor As Boolean

    Public MyLength As Integer
    Public DisRemindRing As Boolean
    Public NumofComs As Short

    ''' <summary>
    ''' Carries the same field names as module globals, but CurrComPort is Integer here and Short at
    ''' module level.
    ''' </summary>
    Public Structure IniDataType
        Public CurrComPort As Integer
        Public CurrFingerCode As String
        Public ModelName As String
        Public ComSpeed As Integer
        Public iniCfg1 As Byte
        Public iniCfg2 As Byte
    End Structure


    '*********************************************************************************************************
    '***
    '***   EEPROM addresses
    '***
    '*********************************************************************************************************
    Public Const EE_EFlag0 As Integer = 0
    ''' <summary>
    ''' Byte addresses into the radio's EEPROM image. The highest declared, EE_TwoToneTable at 960,
    ''' lies inside the 1024 bytes of Radio2DataType.Buf. The gap to the next address is the room a
    ''' parameter has, e.g. EE_ResetTime 9 is followed by 10, one byte.
    ''' </summary>
    Public Const EE_EFlag1 As Integer = 1
    Public Const EE_EFlag2 As Integer = 2
    Public Const EE_EFlag3 As Integer = 3
    Public Const EE_ZButton As Integer = 4
    Public Const EE_WeatherCh As Integer = 5
    Public Const EE_MaxChans As Integer = 6
    Public Const EE_CurrentChan As Integer = 7
    Public Const EE_InactivityTime As Integer = 8
    Public Const EE_ResetTime As Integer = 9
    Public Const EE_TurnOffToneDel As Integer = 10
    Public Const EE_EETot As Integer = 11
    ' Start of min radio 32 byte length ers programming parameters
    '   This table of programming parameters should not change position in the memory.
    Public Const EE_ProgVol As Integer = 14
    Public Const EE_BeepVol As Integer = 15
    Public Const EE_CallToneDuration As Integer = 17

    '   =====================================
    '   Channel Flag Parameter data structure
    '   NB_Disable
    '   Freq_Table_Def
    '   ScanAdd
    '   ScanPrio2Ena
    '   Vox_Option,VOX_Ena                  ' Voice Operated Transmit function
    '   CompandMode
    '   Sq_Disable                          ' squelch disable
    '      Pause_ Enable, SendMsg_Enable;
    '      ANI_En,CallTone_Enable,
    '      ScanListBitMask: 3;                 ' BitMask
    '      HiPower;                ' High Power Flag
    '      TxDisable,
    '      KeyRec,
    '      RevPatch,
    '      InBand,
    ' Freq_Table_Def, TwoToneEn,TransmitEn, NB_Disable,ScanAdd: Boolean;

    Public Const EE_ChanStruct As Integer = 32
    Public Const EE_RX_QC1 As Integer = 36
    Public Const EE_TX_QC1 As Integer = 38

    'Reserve Eeprom for new parameters
    Public Const EE_EECust As Integer = 152
    Public Const EE_Password As Integer = 187
    Public Const EE_FINGER As Integer = 196
    Public Const EE_EEDLFW As Integer = 199
    Public Const EE_ScanListLen As Integer = 212
    Public Const EE_ScanList As Integer = 213
    Public Const EE_Scan_ResDel As Integer = 223
    Public Const EE_Scan_PrioScanLookTime As Integer = 224
    Public Const EE_Scan_ResDelAftTx As Integer = 225
    Public Const EE_Scan_Flag As Integer = 226


    Public Const EE_NXDN_Flag0 As Integer = 318
    ''' <summary>
    ''' EE_SUID 319 is followed by 321, and EE_RXGroupVoice 324 by 326, leaving two bytes each;
    ''' EE_DigitalPrimary and EE_DigitalSecondary likewise span two bytes each up to EE_DestID at
    ''' 330.
    ''' </summary>
    Public Const EE_SUID As Integer = 319
    Public Const EE_SQ_CallType As Integer = 321
    Public Const EE_RXRAN As Integer = 322
    Public Const EE_TXRAN As Integer = 323
    Public Const EE_RXGroupVoice As Integer = 324
    Public Const EE_DigitalPrimary As Integer = 326
    Public Const EE_DigitalSecondary As Integer = 328
    Public Const EE_DestID As Integer = 330

    '* Two Tone parameters
    Public Const EE_TwoToneEnStartDel As Integer = 380
    Public Const EE_2ToneANI As Integer = 381
    Public Const EE_2ToneANI_Table As Integer = 451
    '* Inband Decode
    Public Const EE_InbandDecode As Integer = 461
    Public Const EE_InbandDecode_Flag0 As Integer = 469
    '* ANI parameters
    Public Const EE_ANI As Integer = 720
    Public Const EE_ANI_Extended As Integer = 360

    Public Const EE_Selcall_Start_Dly As Integer = 800
    Public Const EE_Selcall_On_Time As Integer = 801
    Public Const EE_Selcall_Freq As Integer = 802

    ''' <summary>
    ''' Live block from 832 to 863; 835, 838 to 841, 847 and 852 have no name here.
    ''' </summary>
    Public Const EE_RefFreq1 As Integer = 832
    Public Const EE_SidetoneVolume As Integer = 833
    Public Const EE_LowCallToneDev_ As Integer = 834
    Public Const EE_TX_High_Pwr As Integer = 836
    Public Const EE_TX_Low_Pwr As Integer = 837

    Public Const EE_NB_DTMF_Dev As Integer = 842
    Public Const EE_NB_QC_Dev As Integer = 843
    Public Const EE_DigSN_DEV As Integer = 844
    Public Const EE_NB_Voice_dev As Integer = 845
    Public Const EE_NB_Voice_QC_dev As Integer = 846
    Public Const EE_NB_RSSI_Open As Integer = 848
    Public Const EE_NB_RSSI_Hyst As Integer = 849
    Public Const EE_WB_RSSI_Open As Integer = 850
    Public Const EE_WB_RSSI_Hyst As Integer = 851
    Public Const EE_WB_Sq_Open As Integer = 853
    Public Const EE_WB_Sq_Hyst As Integer = 854
    Public Const EE_WB_DTMF_Dev As Integer = 855
    Public Const EE_WB_QC_Dev As Integer = 856
    Public Const EE_WB_Voice_dev As Integer = 857
    Public Const EE_WB_Voice_QC_dev As Integer = 858
    Public Const EE_MicGain As Integer = 859
    Public Const EE_pga_gain As Integer = 860
    Public Const EE_DtmfDel As Integer = 861
    Public Const EE_DtmfOn As Integer = 862
    Public Const EE_DtmfOff As Integer = 863

    ''' <summary>
    ''' Each EE_Saved_ address whose name matches a live one sits exactly 32 above it, e.g.
    ''' EE_NB_QC_Dev 843 and EE_Saved_NB_QC_Dev 875, so for those names the 864 to 895 block lines
    ''' up byte for byte with 832 to 863.
    ''' </summary>
    Public Const EE_Saved_RefFreq1 As Integer = 864
    Public Const EE_Saved_LowCallToneDev_ As Integer = 866
    Public Const EE_Saved_TX_High_Pwr As Integer = 868
    Public Const EE_Saved_TX_Low_Pwr As Integer = 869

    Public Const EE_Saved_NB_DTMF_Dev As Integer = 874
    Public Const EE_Saved_NB_QC_Dev As Integer = 875
    ''' <summary>
    ''' EE_RDA_RF_OUT, 876, takes the slot 32 above EE_DigSN_DEV (844), which has no EE_Saved_
    ''' counterpart.
    ''' </summary>
    Public Const EE_RDA_RF_OUT As Integer = 876
    Public Const EE_Saved_NB_Voice_dev As Integer = 877
    Public Const EE_Saved_NB_Voice_QC_dev As Integer = 878
    Public Const EE_Saved_NB_RSSI_Open As Integer = 880
    Public Const EE_Saved_NB_RSSI_Hyst As Integer = 881
    Public Const EE_Saved_WB_RSSI_Open As Integer = 882
    Public Const EE_Saved_WB_RSSI_Hyst As Integer = 883
    Public Const EE_Saved_WB_Sq_Open As Integer = 885
    Public Const EE_Saved_WB_Sq_Hyst As Integer = 886
    Public Const EE_Saved_WB_DTMF_Dev As Integer = 887
    Public Const EE_Saved_WB_QC_Dev As Integer = 888
    Public Const EE_Saved_WB_Voice_dev As Integer = 889
    Public Const EE_Saved_WB_Voice_QC_dev As Integer = 890
    ''' <summary>
    ''' The two _Slp addresses, 891 and 892, have no live counterpart by name; the addresses 32
    ''' below them are EE_MicGain and EE_pga_gain.
    ''' </summary>
    Public Const EE_Saved_WB_QC_Dev_Slp As Integer = 891
    Public Const EE_Saved_WB_Voice_Dev_Slp As Integer = 892
    Public Const EE_Saved_DtmfDel As Integer = 893
    Public Const EE_Saved_DtmfOn As Integer = 894
    Public Const EE_Saved_DtmfOff As Integer = 895

    '* Radio Program Modification parameters
    Public Const EE_EERADMOD As Integer = 896
    Public Const EE_FCC_ID As Integer = 900
    Public Const EE_SERIALN As Integer = 907
    Public Const EE_RADFRQL As Integer = 917
    Public Const EE_RADFRQH As Integer = 919
    Public Const EE_ALGNFREQ As Integer = 921
    Public Const EE_EEDOMYRWK As Integer = 923

    Public Const EE_IDCodeTableDef As Integer = 930
    ''' <summary>
    ''' The highest address declared; from 960 to the end of a 1024-byte image leaves 64 bytes.
    ''' </summary>
    Public Const EE_TwoToneTable As Integer = 960

    Public PotSteps As Short = 255

    ''' <summary>
    ''' Shared in the same way as open_HEXFileDialog, so settings from one use carry over to the
    ''' next.
    ''' </summary>
    Public openFileDialog1 As New OpenFileDialog
    Public open_FW_FileDialog As New OpenFileDialog
    Public SaveFileDialog1 As New SaveFileDialog

    'Visual radio list
    Public Const RadioListSize As Short = 5
    Public SearchResult As Short
    Public RadioList(RadioListSize) As RadioListItemType
    Public Searching4Com As Boolean
    ''' <summary>
    ''' Every assignment is a fixed value, so a repeat call rewrites the same contents in slots 0 to
    ''' 4. Fields never assigned here (SelCall_Enc, ListenInEnab, NChanfixed, Messages, SevenSerEn,
    ''' WidebandEn, and NetworkReady except in slot 3) stay False unless set elsewhere.
    ''' </summary>
    Public Sub LoadRadioList()

        ' Clearing first keeps a repeat call from appending a second set of five strings.
        frmMain.cmbType.Items.Clear()

        ' Insert positions 0 to 4 equal the DropDownPos each slot receives below,
        ' ALLARIA147M_DDPOS 0 through R147M_DDPOS 4, which is what lets SearchByDD_Index map a
        ' combo selection back to its slot; a new model needs its insert position, DDPOS and slot
        ' index kept equal.
        frmMain.cmbType.Items.Insert(0, ALLARIA147M_STR)
        frmMain.cmbType.Items.Insert(1, ALLARIA147MA_STR)
        frmMain.cmbType.Items.Insert(2, PBS147M_STR)
        frmMain.cmbType.Items.Insert(3, NRB147DM_STR)
        frmMain.cmbType.Items.Insert(4, R147M_STR)

        ' Slot 0 is the baseline the other slots repeat except where noted. DefNamePref and Name
        ' are Char() fields, so each string becomes a character array of the string's own length;
        ' VBFixedString(18) neither pads nor cuts it in memory.
        RadioList(0).DefNamePref = ALLARIA147M_NAM
        RadioList(0).Name = ALLARIA147M_NAM
        RadioList(0).fwrev = ALLARIA147M_FWREV
        RadioList(0).DropDownPos = ALLARIA147M_DDPOS
        ' Uses ALLARIA147M directly where the other slots use the _I alias; both hold 0.
        RadioList(0).ID_Num = ALLARIA147M
        RadioList(0).RadioType = ALLARIA147M_RTYPE
        RadioList(0).ModelInfo = ALLARIA147M_MODEL
        RadioList(0).Band = VHF_BAND
        RadioList(0).MaxChan = 10
        RadioList(0).ProcType = KL27
        RadioList(0).Compand = NoCompand
        RadioList(0).MemMapId = JBSPBSV3701
        RadioList(0).FamilyType = ALLARIA447DCA_GMRS_MODEL
        RadioList(0).PWR_adj = NoPwrSet
        ' NFreqTable 7 and MaxChan 10 are the same in all five slots, and EepromBytes 1024 matches
        ' the length of Radio2DataType.Buf.
        RadioList(0).NFreqTable = 7
        RadioList(0).EepromBytes = 1024
        RadioList(0).Base = True
        RadioList(0).DTMF_Enc = True
        RadioList(0).TwoTone_Enc = True
        RadioList(0).TwoTone_Dec = True
        RadioList(0).CallBox = False
        RadioList(0).ScanChan = True
        RadioList(0).Zfixed = False
        RadioList(0).NRB_Series = False
        RadioList(0).R_Series = False
        RadioList(0).MURS = True
        RadioList(0).AutoOn = False

        ' Slot 1 differs from slot 0 only in its names, drop-down position, ID, model code and
        ' AutoOn, which is True.
        RadioList(1).DefNamePref = ALLARIA147MA_NAM
        RadioList(1).Name = ALLARIA147MA_NAM
        RadioList(1).fwrev = ALLARIA147MA_FWREV
        RadioList(1).DropDownPos = ALLARIA147MA_DDPOS
        RadioList(1).ID_Num = ALLARIA147MA_I
        RadioList(1).RadioType = ALLARIA147MA_RTYPE
        RadioList(1).ModelInfo = ALLARIA147MA_MODEL
        RadioList(1).Band = VHF_BAND
        RadioList(1).MaxChan = 10
        RadioList(1).ProcType = KL27
        RadioList(1).Compand = NoCompand
        RadioList(1).MemMapId = JBSPBSV3701
        RadioList(1).FamilyType = ALLARIA447DCA_GMRS_MODEL
        RadioList(1).PWR_adj = NoPwrSet
        RadioList(1).NFreqTable = 7
        RadioList(1).EepromBytes = 1024
        RadioList(1).Base = True
        RadioList(1).DTMF_Enc = True
        RadioList(1).TwoTone_Enc = True
        RadioList(1).TwoTone_Dec = True
        RadioList(1).CallBox = False
        RadioList(1).ScanChan = True
        RadioList(1).Zfixed = False
        RadioList(1).NRB_Series = False
        RadioList(1).R_Series = False
        RadioList(1).MURS = True
        RadioList(1).AutoOn = True

        ' Slot 2 matches slot 0 apart from its identity fields.
        RadioList(2).DefNamePref = PBS147M_NAM
        RadioList(2).Name = PBS147M_NAM
        RadioList(2).fwrev = PBS147M_FWREV
        RadioList(2).DropDownPos = PBS147M_DDPOS
        RadioList(2).ID_Num = PBS147M_I
        RadioList(2).RadioType = PBS147M_RTYPE
        RadioList(2).ModelInfo = PBS147M_MODEL
        RadioList(2).Band = VHF_BAND
        RadioList(2).MaxChan = 10
        RadioList(2).ProcType = KL27
        RadioList(2).Compand = NoCompand
        RadioList(2).MemMapId = JBSPBSV3701
        RadioList(2).FamilyType = ALLARIA447DCA_GMRS_MODEL
        RadioList(2).PWR_adj = NoPwrSet
        RadioList(2).NFreqTable = 7
        RadioList(2).EepromBytes = 1024
        RadioList(2).Base = True
        RadioList(2).DTMF_Enc = True
        RadioList(2).TwoTone_Enc = True
        RadioList(2).TwoTone_Dec = True
        RadioList(2).CallBox = False
        RadioList(2).ScanChan = True
        RadioList(2).Zfixed = False
        RadioList(2).NRB_Series = False
        RadioList(2).R_Series = False
        RadioList(2).MURS = True
        RadioList(2).AutoOn = False

        ' Slot 3 is the only one with Zfixed, NetworkReady and NRB_Series set to True, and it also
        ' has AutoOn True.
        RadioList(3).DefNamePref = NRB147DM_NAM
        RadioList(3).Name = NRB147DM_NAM
        RadioList(3).fwrev = NRB147DM_FWREV
        RadioList(3).DropDownPos = NRB147DM_DDPOS
        RadioList(3).ID_Num = NRB147DM_I
        RadioList(3).RadioType = NRB147DM_RTYPE
        RadioList(3).ModelInfo = NRB147DM_MODEL
        RadioList(3).Band = VHF_BAND
        RadioList(3).MaxChan = 10
        RadioList(3).ProcType = KL27
        RadioList(3).Compand = NoCompand
        RadioList(3).MemMapId = JBSPBSV3701
        RadioList(3).FamilyType = ALLARIA447DCA_GMRS_MODEL
        RadioList(3).PWR_adj = NoPwrSet
        RadioList(3).NFreqTable = 7
        RadioList(3).EepromBytes = 1024
        RadioList(3).Base = True
        RadioList(3).DTMF_Enc = True
        RadioList(3).TwoTone_Enc = True
        RadioList(3).TwoTone_Dec = True
        RadioList(3).CallBox = False
        RadioList(3).ScanChan = True
        RadioList(3).Zfixed = True
        RadioList(3).NetworkReady = True
        RadioList(3).NRB_Series = True
        RadioList(3).R_Series = False
        RadioList(3).MURS = True
        RadioList(3).AutoOn = True

        ' Slot 4 is the only one with R_Series True and with two-tone encode, two-tone decode and
        ' ScanChan off; its fwrev comes from R147M_FWREV, 37.04, not 37.01.
        RadioList(4).DefNamePref = R147M_NAM
        RadioList(4).Name = R147M_NAM
        RadioList(4).fwrev = R147M_FWREV
        RadioList(4).DropDownPos = R147M_DDPOS
        RadioList(4).ID_Num = R147M_I
        RadioList(4).RadioType = R147M_RTYPE
        RadioList(4).ModelInfo = R147M_MODEL
        RadioList(4).Band = VHF_BAND
        RadioList(4).MaxChan = 10
        RadioList(4).ProcType = KL27
        RadioList(4).Compand = NoCompand
        RadioList(4).MemMapId = JBSPBSV3701
        RadioList(4).FamilyType = ALLARIA447DCA_GMRS_MODEL
        RadioList(4).PWR_adj = NoPwrSet
        RadioList(4).NFreqTable = 7
        RadioList(4).EepromBytes = 1024
        RadioList(4).Base = True
        RadioList(4).DTMF_Enc = True
        RadioList(4).TwoTone_Enc = False
        RadioList(4).TwoTone_Dec = False
        RadioList(4).CallBox = False
        RadioList(4).ScanChan = False
        RadioList(4).Zfixed = False
        RadioList(4).NRB_Series = False
        RadioList(4).R_Series = True
        RadioList(4).MURS = True
        RadioList(4).AutoOn = False

    End Sub


    ''' <summary>
    ''' The zero-based position of a character here equals its hex digit value, e.g. B is at
    ''' position 11; InStr returns one more, since it counts from 1.
    ''' </summary>
    Public Const HEXstr As String = "0123456789ABCDEF"
    Public Const DTMFstr As String = "0123456789ABCD"
    ''' <summary>
    ''' DTMFstr2 is DTMFstr plus * and #, and IDstr has the same 14 characters as DTMFstr.
    ''' </summary>
    Public Const DTMFstr2 As String = "0123456789ABCD*#"
    Public Const IDstr As String = "0123456789ABCD"
    Public Const IDstr2 As String = "0123456789."
    Public Const IDstr3 As String = "0123456789-"
    Public Const IDstr4 As String = "0123456789.-"
    Public Const Tonestr As String = "123456789"


    ''' <summary>
    ''' Separate from the per-slot EepromBytes and MaxChan in RadioList; nothing in this module
    ''' copies between them.
    ''' </summary>
    Public EepromBytes As Integer
    Public MaxChans As Short

    Public ModelDescription As String


    ''' <summary>
    ''' Finds the RadioList slot whose DropDownPos equals Index and puts it in SearchResult; if
    ''' several share that position, the highest fwrev wins. Returns False and shows an error box
    ''' when nothing matched. With LoadRadioList's data, combo item 2 finds slot 2 (PBS147M_DDPOS is
    ''' 2, fwrev 37.01), so SearchResult becomes 2 and the result is True.
    ''' </summary>
    Public Function SearchByDD_Index(ByRef Index As Short) As Boolean
        ' Reset first, so after a False return SearchResult points at slot 0; callers must test
        ' the return value before using it.
        SearchResult = 0
        Dim Index1 As Short
        Dim MyMax As Single = 0

        ' Scans slots 0 to RadioListSize - 1, the five filled by LoadRadioList.
        For Index1 = 0 To RadioListSize - 1
            If RadioList(Index1).DropDownPos = Index Then
                ' Strict greater-than keeps the first slot among equal revisions.
                If RadioList(Index1).fwrev > MyMax Then
                    MyMax = RadioList(Index1).fwrev
                    SearchResult = Index1
                End If
            End If
        Next

        ' Success is judged by MyMax rather than a match count, so a matching slot whose fwrev is
        ' 0 counts as not found.
        If MyMax <> 0 Then
            SearchByDD_Index = True
        Else
            SearchByDD_Index = False
            ' The box is shown from inside the search and blocks until dismissed; the caller gets
            ' only the False result.
            MsgBox("Drop Down List selection not found in list of supported Radios", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "System Error!")
        End If
    End Function

    ''' <summary>
    ''' Finds the slot whose RadioType and ModelInfo equal the radio's and stores it in
    ''' SearchResult. Among several matches it prefers the highest list revision not above the
    ''' radio's fwrev, and only if all are newer takes the least newer. E.g. radio 37.03 with
    ''' matches at 37.01 and 37.04: in either order 37.01 wins. SearchResult is not reset, so after
    ''' False it keeps its previous value.
    ''' </summary>
    Public Function SearchBy_Radio_Info(ByRef fwrev As Single, ByRef RadioType As Byte, ByRef ModelInfo As Integer) As Boolean
        Dim Index1 As Short
        Dim MyMin As Single = 0
        Dim MyDiff As Single
        Dim SearchFound As Integer

        ' The loop runs through slot RadioListSize, 5, as well as the filled slots 0 to 4.
        For Index1 = 0 To RadioListSize
            If SearchFound = 0 Then
                If (RadioList(Index1).RadioType = RadioType) And (RadioList(Index1).ModelInfo = ModelInfo) Then
                    ' First match: MyMin holds the signed gap, list revision minus radio revision,
                    ' so a negative gap means the list entry is older than the radio.
                    MyMin = RadioList(Index1).fwrev - fwrev
                    SearchFound += 1
                    SearchResult = Index1
                End If
            Else
                If (RadioList(Index1).RadioType = RadioType) And (RadioList(Index1).ModelInfo = ModelInfo) Then
                    SearchFound += 1
                    ' Rounded to two decimal places, so Single noise such as 0.0099 counts as
                    ' 0.01.
                    MyDiff = System.Math.Round(RadioList(Index1).fwrev - fwrev, 2)
                    ' Best so far is the same as or newer than the radio: a newer candidate
                    ' replaces it only if closer, and any older candidate replaces it outright.
                    If MyMin >= 0 Then
                        If MyDiff >= 0 Then
                            If MyDiff < MyMin Then
                                SearchResult = Index1
                                MyMin = MyDiff
                            End If
                        Else
                            SearchResult = Index1
                            MyMin = MyDiff
                        End If
                    Else
                        ' Best so far is older than the radio: newer candidates are ignored, and
                        ' an older one replaces it only if its gap is smaller.
                        If MyDiff >= 0 Then
                            'Do nothing
                        Else
                            If Math.Abs(MyDiff) < Math.Abs(MyMin) Then
                                SearchResult = Index1
                                MyMin = MyDiff
                            End If
                        End If
                    End If
                End If
            End If
        Next

        ' SearchFound counts matches; any nonzero count means success, whatever the revisions
        ' were.
        If SearchFound <> 0 Then
            SearchBy_Radio_Info = True
        Else
            SearchBy_Radio_Info = False
            MsgBox("This radio's ID is not found in list of supported Radios", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Radio ID Not Found!")
        End If
    End Function

    ''' <summary>
    ''' Same revision choice as SearchBy_Radio_Info, with the match made on the slot's Name and
    ''' RadioType instead of its model code, and the same SearchResult and message-box behaviour.
    ''' </summary>
    Public Function SearchBy_File_Info(ByRef fwrev As Single, ByRef RadioType As Byte, ByRef Name As String) As Boolean
        Dim SearchFound As Integer = 0
        Dim Index1 As Short
        Dim MyMin As Single = 0
        Dim MyDiff As Single

        For Index1 = 0 To RadioListSize
            If SearchFound = 0 Then
                ' RadioList(Index1).Name is a Char() that RTrim turns into a String without
                ' trailing spaces; the Name argument is compared as passed, so trailing spaces on
                ' it prevent a match.
                If (RTrim(RadioList(Index1).Name) = Name) And (RadioList(Index1).RadioType = RadioType) Then
                    MyMin = RadioList(Index1).fwrev - fwrev
                    SearchFound += 1
                    SearchResult = Index1
                End If
            Else
                If (RTrim(RadioList(Index1).Name) = Name) And (RadioList(Index1).RadioType = RadioType) Then
                    SearchFound += 1
                    ' Unlike SearchBy_Radio_Info, the gap is not rounded, so revisions that differ
                    ' only by Single precision noise compare as slightly different.
                    MyDiff = RadioList(Index1).fwrev - fwrev
                    If MyMin >= 0 Then
                        If MyDiff >= 0 Then
                            If MyDiff < MyMin Then
                                SearchResult = Index1
                                MyMin = MyDiff
                            End If
                        Else
                            SearchResult = Index1
                            MyMin = MyDiff
                        End If
                    Else
                        If MyDiff >= 0 Then
                            'Do nothing
                        Else
                            If Math.Abs(MyDiff) < Math.Abs(MyMin) Then
                                SearchResult = Index1
                                MyMin = MyDiff
                            End If
                        End If
                    End If
                End If
            End If
        Next

        If SearchFound <> 0 Then
            SearchBy_File_Info = True
        Else
            SearchBy_File_Info = False
            MsgBox("File Information not found in list of supported Radios", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Radio Not Supported!")
        End If
    End Function


    ''' <summary>
    ''' List of radios that will be information will be stored for multiple instances. 
    ''' </summary>
    ''' <remarks></remarks>
    Public Structure RadioListItemType
        ''' <summary>
        ''' The size attributes matter only for marshalling and Visual Basic file I/O; in memory the
        ''' array is as long as the string assigned to it.
        ''' </summary>
        <VBFixedString(18), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=18)> Public DefNamePref As Char()
        <VBFixedString(18), System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=18)> Public Name As Char()
        Public fwrev As Single
        Public DropDownPos As Short                     ' Positionin drop down menu
        Public ID_Num As Short
        Public RadioType As Byte
        ''' <summary>
        ''' Short, while the _MODEL constants are Integer; the shown model values, 0 to 165, fit
        ''' either.
        ''' </summary>
        Public ModelInfo As Short
        Public Band As Short
        Public MaxChan As Short
        Public NFreqTable As Short
        Public EepromBytes As Integer
        Public MemMapId As Short                          ' version of memory map
        Public FamilyType As Byte                        ' model base band group
        Public PWR_adj As Byte                           ' Power mode
        Public Compand As Byte
        Public ProcType As Byte
        Public Base As Boolean
        Public DTMF_Enc As Boolean
        Public SelCall_Enc As Boolean
        Public TwoTone_Enc As Boolean
        Public TwoTone_Dec As Boolean
        Public ListenInEnab As Boolean
        Public CallBox As Boolean
        Public ScanChan As Boolean
        Public Zfixed As Boolean
        Public NChanfixed As Boolean
        Public Messages As Boolean
        Public NRB_Series As Boolean
        Public R_Series As Boolean
        Public MURS As Boolean
        Public AutoOn As Boolean
        Public SevenSerEn As Boolean
        Public WidebandEn As Boolean
        Public NetworkReady As Boolean

    End Structure

End Module
