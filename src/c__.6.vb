''' <summary>
''' Each index maps to one 4-byte entry in the table at &amp;HBB0E58. The short index that selects
''' it is read in the constructor from a different game table depending on the range, and 名称 reads
''' the entry.
''' </summary>
Class c奖励
    Private add As Integer
    Private id As Integer
    Public Sub New(ByVal i As Integer)
        id = i
        Select Case i
            ' The two ranges &H3E to &H5D and &H5F to &H7E read the same 32 shorts: &H3E gives
            ' &H5614BC + &H7C and &H5F gives &H56147A + &HBE, and both are &H561538.
            Case &H3E To &H5D
                add = mWin32.ReadMemoryShort(i * 2 + &H5614BC)
                add = &HBB0E58 + add * 4
            Case &H5F To &H7E
                add = mWin32.ReadMemoryShort(i * 2 + &H56147A)
                add = &HBB0E58 + add * 4
            ' These are the shorts c机车.名称 reads; for example, i = &H80 gives &H561452, the entry
            ' for locomotive 1.
            Case &H7F To &HBC
                add = mWin32.ReadMemoryShort(i * 2 + &H561352)
                add = &HBB0E58 + add * 4
            Case &HC1 To &HE8
                ' This reads offset 0 of manager record i - &HC1, the same short c经理.姓名 uses.
                add = mWin32.ReadMemoryShort((i - &HC1) * &H11 + &H55E028)
                add = &HBB0E58 + add * 4
            Case &H0 To &H3D, &H5E, &HBD To &HC0, &HE9 To &H130
                add = mWin32.ReadMemoryShort(i * &H10 + &H55E806)
                add = &HBB0E58 + add * 4
            Case Else
                ' Indexes outside every range, such as those above &H130, get -1.
                add = -1
        End Select
    End Sub
    ''' <summary>
    ''' i奖励 must already be sized, and the game's memory must be readable, because each constructor
    ''' reads it once and keeps only the resolved address.
    ''' </summary>
    Public Shared Sub ReadAll()
        Dim i As Integer
        For i = 0 To UBound(i奖励)
            i奖励(i) = New c奖励(i)
        Next
    End Sub
    Public Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i奖励(i).add
        End Get
    End Property
    Public ReadOnly Property 名称() As Integer
        Get
            Return mWin32.ReadMemoryInt(add)
        End Get
    End Property
End Class
