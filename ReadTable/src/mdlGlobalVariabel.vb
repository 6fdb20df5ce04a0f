Imports SAPLogonCtrl

Module mdlGlobalVariabel
    '============SAP CONNECTION VARIABLE (STARTED)================
    Public g_Conn As Connection
    Public g_Logon As New SAPLogonControl
    '============SAP CONNECTION VARIABLE (ENDED)================

    '============VARIABLES FOR SAP FUNCTION (STARTED)================
    Public g_util As New clsUtilities
    Public g_SAPFunction As New clsSAPFunction
    Public g_RFCConfig As New clsRFCConfig
    '============VARIABLES FOR SAP FUNCTION (ENDED)================

    '============VARIABLES FOR SAP FUNCTION SELECTION ============
    Public g_PathDir As String = Application.StartupPath
    ''' <summary>
    ''' Nothing until ReDim sizes it; ReDim Preserve can only grow the last dimension.
    ''' </summary>
    Public g_FunctionSelection(,) As String
    Public g_Group() As String
    Public g_GroupCount As Integer
    Public g_Function() As String
    Public g_FunctionCount As Integer
    Public g_FunctionIDCount As Integer
    Public g_FunctionParameter(,) As String
    Public gvFunctionParameter(,) As String
    ''' <summary>
    ''' One row only (index 0), six columns.
    ''' </summary>
    Public g_Attributes(0, 5) As String
    ''' <summary>
    ''' Bounds are upper indexes, so this holds 1001 rows of 22 columns; writing row 1001 throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public g_Variables(1000, 21) As String
    Public g_Tables(100, 3) As String
    Public g_TableColumns(1000, 15) As String
    '============VARIABLES FOR SAP FUNCTION SELECTION ============
    Public g_ForegroundProcess As Boolean
    Public g_ActiveGrid As String
    Public g_IsRun As Boolean

    '============VARIABLES FOR READING TABLE========================

    Public g_SAPUser As String
    Public g_RFC_READ_TABLE As String
    Public g_Password As String
End Module
