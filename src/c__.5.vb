''' <summary>
''' Wraps one 24-byte (&amp;H18) record at &amp;H5606D0 + 24*i. Index fields in the record are
''' resolved through the table at &amp;HBB0E58, and only 肖像 can be written.
''' </summary>
Class c战役
    Private add As Integer
    Public Sub New(ByVal i As Integer)
        add = &H5606D0 + &H18 * i
    End Sub
    Public Shared Sub ReadAll()
        Dim i As Integer
        For i = 0 To UBound(i战役)
            i战役(i) = New c战役(i)
        Next
    End Sub
    Public Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i战役(i).add
        End Get
    End Property
    Public Property 肖像() As Integer
        Get
            Return mWin32.ReadMemoryInt(add)
        End Get
        Set(ByVal value As Integer)
            mWin32.WriteMemoryInt(add, value)
        End Set
    End Property
    Public ReadOnly Property 名称() As Integer
        Get
            Dim t As Integer
            t = mWin32.ReadMemoryInt(add + 4)
            Return mWin32.ReadMemoryInt(&HBB0E58 + t * 4)
        End Get
    End Property
    Default Public ReadOnly Property 奖励(ByVal n As Integer) As Integer
        Get
            Dim t As Integer
            ' Entries are ints starting at &HC, so n from 0 to 2 stays inside the 24-byte record.
            ' Each entry indexes the &HBB0E58 table; for example, a stored 5 reads &HBB0E6C.
            t = mWin32.ReadMemoryInt(add + &HC + n * 4)
            Return mWin32.ReadMemoryInt(&HBB0E58 + t * 4)
        End Get
    End Property
End Class
