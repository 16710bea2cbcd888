''' <summary>
''' Results of Utilities.MergeCardNoAndFacilityCode; 0 is success.
''' </summary>
Public Enum ErrorCodes
    Err0 = 0
End Enum

Public Enum ReturnCode
    SUCCESS = 0
End Enum
