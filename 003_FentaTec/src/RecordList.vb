''' <summary>
''' Plain data holder for a record with an integer id, a parent id and two text values. Each is
''' exposed as a read-write property over a private backing field, with no validation or side
''' effects.
''' </summary>
Public Class RecordList
    Private mId As Integer
    Private mParentId As Integer
    Private mName As String
    Private mValuename As String

    Public Property Id() As Integer
        Get
            Return mId
        End Get
        Set(ByVal value As Integer)
            mId = value
        End Set
    End Property

    Public Property ParentId() As Integer
        Get
            Return mParentId
        End Get
        Set(ByVal value As Integer)
            mParentId = value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal value As String)
            mName = value
        End Set
    End Property

    Public Property Valuename() As String
        Get
            Return mValuename
        End Get
        Set(ByVal value As String)
            mValuename = value
        End Set
    End Property

End Class
