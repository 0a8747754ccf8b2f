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
    ''' Reads the grade-12 options panel into Books12Only, which the
    ''' grade-12 selection tests right after this call; adds no condition to WherePlus.
    ''' </summary>
    Private Sub ProcWherePlus(ByRef vWherePlus As String)
        Books12Only = RBttKl12Set12Only.Checked
    End Sub
End Class
