''' <summary>
''' Declares the Performance Data Helper functions in PDH.DLL, along with its status codes and
''' counter detail levels. A caller opens a query to get a handle, adds counters to it by path, and
''' collects data. It then reads each counter's value as a Double and closes the query. Counter
''' paths can be picked through the helper's browse dialog, either one at a time or as a list read
''' back by index.
''' </summary>
Module Module2

    Public Const ERROR_SUCCESS As Short = 0

    Public Declare Function PdhVbGetOneCounterPath Lib "PDH.DLL" _
        (ByVal PathString As String, _
        ByVal PathLength As Integer, _
        ByVal DetailLevel As Integer, _
        ByVal CaptionString As String) As Integer

    ''' <summary>
    ''' Shows the browse dialog for choosing several counters, and keeps the chosen paths for later
    ''' calls to PdhVbGetCounterPathFromList.
    ''' </summary>
    Public Declare Function PdhVbCreateCounterPathList Lib "PDH.DLL" _
        (ByVal PERF_DETAIL As Integer, _
        ByVal CaptionString As String) As Integer

    ''' <summary>
    ''' Copies the path at Index into a caller-supplied string that must already hold BufferLength
    ''' characters.
    ''' </summary>
    Public Declare Function PdhVbGetCounterPathFromList Lib "PDH.DLL" _
        (ByVal Index As Integer, _
        ByVal Buffer As String, _
        ByVal BufferLength As Integer) As Integer

    Public Declare Function PdhOpenQuery Lib "PDH.DLL" _
        (ByVal Reserved As Integer, _
        ByVal dwUserData As Integer, _
        ByRef hQuery As Integer) As PDH_STATUS

    Public Declare Function PdhCloseQuery Lib "PDH.DLL" _
        (ByVal hQuery As Integer) As PDH_STATUS

    Public Declare Function PdhVbAddCounter Lib "PDH.DLL" _
        (ByVal QueryHandle As Integer, _
        ByVal CounterPath As String, _
        ByRef CounterHandle As Integer) As PDH_STATUS

    Public Declare Function PdhCollectQueryData Lib "PDH.DLL" _
        (ByVal QueryHandle As Integer) As PDH_STATUS

    Public Declare Function PdhVbIsGoodStatus Lib "PDH.DLL" _
        (ByVal StatusValue As Integer) As Integer

    ''' <summary>
    ''' The value is usable only when PdhVbIsGoodStatus accepts the returned CounterStatus. Rate
    ''' counters need two collections before a value is meaningful.
    ''' </summary>
    Public Declare Function PdhVbGetDoubleCounterValue Lib "PDH.DLL" _
        (ByVal CounterHandle As Integer, _
        ByRef CounterStatus As Integer) As Double

#Region " Enumerations "

    ''' <summary>
    ''' Zero and one mean the data can be used. The negative codes are the high-bit status values
    ''' reinterpreted as signed 32-bit integers.
    ''' </summary>
    Public Enum PDH_STATUS
        PDH_CSTATUS_VALID_DATA = 0
        PDH_CSTATUS_NEW_DATA = 1
        PDH_CSTATUS_NO_MACHINE = -2147481648
        PDH_CSTATUS_NO_INSTANCE = -2147481647
        PDH_MORE_DATA = -2147481646
        PDH_CSTATUS_ITEM_NOT_VALIDATED = -2147481645
        PDH_RETRY = -2147481644
        PDH_NO_DATA = -2147481643
        PDH_CALC_NEGATIVE_DENOMINATOR = -2147481642
        PDH_CALC_NEGATIVE_TIMEBASE = -2147481641
        PDH_CALC_NEGATIVE_VALUE = -2147481640
        PDH_DIALOG_CANCELLED = -2147481639
        PDH_CSTATUS_NO_OBJECT = -1073738824
        PDH_CSTATUS_NO_COUNTER = -1073738823
        PDH_CSTATUS_INVALID_DATA = -1073738822
        PDH_MEMORY_ALLOCATION_FAILURE = -1073738821
        PDH_INVALID_HANDLE = -1073738820
        PDH_INVALID_ARGUMENT = -1073738819
        PDH_FUNCTION_NOT_FOUND = -1073738818
        PDH_CSTATUS_NO_COUNTERNAME = -1073738817
        PDH_CSTATUS_BAD_COUNTERNAME = -1073738816
        PDH_INVALID_BUFFER = -1073738815
        PDH_INSUFFICIENT_BUFFER = -1073738814
        PDH_CANNOT_CONNECT_MACHINE = -1073738813
        PDH_INVALID_PATH = -1073738812
        PDH_INVALID_INSTANCE = -1073738811
        PDH_INVALID_DATA = -1073738810
        PDH_NO_DIALOG_DATA = -1073738809
        PDH_CANNOT_READ_NAME_STRINGS = -1073738808
    End Enum

    ''' <summary>
    ''' Sets how much detail the browse dialog offers, from the fewest counters (novice) to all of
    ''' them (wizard).
    ''' </summary>
    Public Enum PERF_DETAIL
        PERF_DETAIL_NOVICE = 100
        PERF_DETAIL_ADVANCED = 200
        PERF_DETAIL_EXPERT = 300
        PERF_DETAIL_WIZARD = 400
    End Enum

#End Region

End Module
