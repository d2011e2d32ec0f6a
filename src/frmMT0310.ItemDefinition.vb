' Adds to the form a nested structure, 項目, that only groups public fields for one item: a name,
' integer flags, key, index, tab and order values, X and Y positions, note and memo text, a copy
' flag, a byte limit, and an initial From/To range held both as Long and as String values.
Partial Public Class frmMT0310
    Inherits System.Windows.Forms.Form

    Public Structure 項目
        Public mstrName As String
        Public mintFlag As Integer
        Public mintKey As Integer
        Public mintPosX As Integer
        Public mintPosY As Integer
        Public mintIndex As Integer
        Public mintTabStop As Integer
        Public mintHome As Integer
        Public mintOrder As Integer
        Public mintNoteFlag As Integer
        Public mstrNoteContents As String
        Public mintToTxtFlag As Integer
        Public mlngInitFrom As Long
        Public mlngInitTo As Long
        Public mintNnsMaxByte As Integer
        Public mintCopyFlag As Integer
        Public mstrMemo1 As String
        Public mstrMemo2 As String
        Public mstrInitFrom As String
        Public mstrInitTo As String
    End Structure
End Class
