''' <summary>
''' Procedures of the coverage report that read the form's own fields.
''' </summary>
Partial Public Class FormOtchtObespech
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds to vKolvoUchn the pupils of every grade named in vParllUchb ("5" or a range such as
    ''' "5-6-7"), as ParallelUchKolvo counts them per grade. The callers zero vKolvoUchn first.
    ''' </summary>
    Private Sub ProcUchnKlvParll()
        For Each Prll As String In Split(vParllUchb, "-")
            If IsNumeric(Prll) Then vKolvoUchn += ParallelUchKolvo(CInt(Prll))
        Next
    End Sub

    ''' <summary>
    ''' The extra condition the grade selections append to WhereKlass; it must begin with " And "
    ''' or be empty. The filters carry their own conditions (WhereObmen, WhereOlded, WhereSpisn) and
    ''' Books12Only is kept by RBttKl12Set12Only_CheckedChanged, as in FormOtchtPotrebnost, so none
    ''' is left to add.
    ''' </summary>
    Private Sub ProcWherePlus(ByRef vWherePlus As String)
        vWherePlus = ""
    End Sub
End Class
