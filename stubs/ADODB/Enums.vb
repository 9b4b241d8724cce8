' Stand-in for ADODB (COM, Microsoft ActiveX Data Objects): the enumerations the program uses,
' with the numbers ADO gives them.
Namespace ADODB

    Public Enum CommandTypeEnum
        adCmdUnspecified = -1
        adCmdText = 1
    End Enum

    Public Enum DataTypeEnum
        adSmallInt = 2
        adInteger = 3
        adVarChar = 200
        adVarWChar = 202
        adLongVarBinary = 205
    End Enum

    Public Enum ParameterDirectionEnum
        adParamInput = 1
    End Enum

    Public Enum CursorLocationEnum
        adUseServer = 2
        adUseClient = 3
    End Enum

    Public Enum CursorTypeEnum
        adOpenForwardOnly = 0
    End Enum

    Public Enum ExecuteOptionEnum
        adOptionUnspecified = -1
        adExecuteNoRecords = 128
    End Enum

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

End Namespace
