''' <summary>
''' Named query parameter carrying a type label plus string and byte-array values.
''' </summary>
Public Class QueryParameter
    Public m_str As String
    Public m_Bytes() As Byte
    Public ParameterType As String
    Public ParameterName As String
End Class
