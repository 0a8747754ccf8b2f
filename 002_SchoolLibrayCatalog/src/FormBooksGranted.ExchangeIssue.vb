' Issues textbooks from the exchange grid to the class chosen in the class grid, and handles the
' form's quantity presets and window controls. The issue handler reads the class's current copy
' count from KlassCard into the form-level UchKolvoKlass and UchKolvoKlassCount. It then checks
' the 40-copy cap and the warehouse stock, and asks for confirmation. After that it writes the new
' SchoolBook stock and issued totals, inserts or updates the KlassCard row, and refills the
' exchange grid. The maximize toggle and the Resize handler share the MinMax flag, so either path
' leaves it matching the window state.
Partial Public Class FormBooksGranted
    Inherits System.Windows.Forms.Form

    '//////////////////////////////ПЕРЕМЕННЫЕ ОБМЕНА//////////////////////////////////////////////////////////////
    '//////////////////////////////////////////////////////////////////////////////////////////////////////
    Private Sub BttGRANTEDObmen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttGRANTEDObmen.Click
        ' Finds how many copies of this textbook the class and teacher already hold. The class and
        ' teacher come from cells 2 and 5 of the current class row, and the textbook id from cell
        ' 0 of the current exchange row. Parameters are positional, so their order must follow the
        ' placeholders.
        Dim ObmenVydachaCMD As New OleDb.OleDbCommand("SELECT [KlassCard].[kolvo] FROM [KlassCard] WHERE [KlassCard].[klass] = ? AND [KlassCard].[prepodid] = ? AND [KlassCard].[uchbnid] = ?", LclConStr)
        ObmenVydachaCMD.Parameters.AddWithValue("?", DGVKlassSelect.CurrentRow.Cells(2).Value)
        ObmenVydachaCMD.Parameters.AddWithValue("?", DGVKlassSelect.CurrentRow.Cells(5).Value)
        ObmenVydachaCMD.Parameters.AddWithValue("?", DGVGrantedObmen.CurrentRow.Cells(0).Value)
        Dim ObmenVydachaDTR As New OleDb.OleDbDataAdapter(ObmenVydachaCMD)
        Dim ObmenVydachaDT As New DataTable
        ObmenVydachaDTR.Fill(ObmenVydachaDT)
        Dim ObmenVydachaDTRCount As Integer = ObmenVydachaDT.Rows.Count
        ' A found row means the final Select Case updates rather than inserts, and only the first
        ' row's count is used.
        If ObmenVydachaDTRCount > 0 Then
            UchKolvoKlassCount = 1
            UchKolvoKlass = ObmenVydachaDT(0).Item(0)
            If UchKolvoKlass = 40 Then
                MsgBox("Данная версия программы не позволяет выдавать в классы более 40 экземпляров одного учебника.", vbInformation, "Школьная БИБЛИОТЕКА")
                Exit Sub
            End If
            ' Example: 32 held plus 10 requested is 42, over the cap. The message then suggests
            ' reducing to 40 - 32 = 8, and nothing is written.
            If UchKolvoKlass + NumUpDwKolvoObmen.Value > 40 Then
                MsgBox("Данная версия программы не позволяет выдавать в классы более 40 экземпляров одного учебника" & vbNewLine & "Необходимо уменьшить количество выдаваемых учебников до: " & 40 - UchKolvoKlass, vbInformation, "Школьная БИБЛИОТЕКА")
                Exit Sub
            Else
            End If
        ElseIf ObmenVydachaDTRCount = 0 Then
            ' No row yet, so the Select Case below inserts a new KlassCard row.
            UchKolvoKlassCount = 0
        End If
        ' Stock is read from the label text, and Convert.ToInt32 throws on non-numeric text.
        ' Asking for more than the label shows stops before any write.
        If NumUpDwKolvoObmen.Value > Convert.ToInt32(LblSKLADObmen.Text) Then
            MsgBox("На библиотечном складе образовался дефицит учебника " & UchDefitsitPredmet & ", " & UchDefitsitKlass & "кл." & vbNewLine & "Возможно не все экземпляры данного учебника возвращены на подотчет библиотеки. Проверьте наличие задолженностей." & vbNewLine & "Не могу выдать экземпляров больше, чем имеется на складе.", vbInformation, "Школьная БИБЛИОТЕКА")
            Exit Sub
        Else
            Dim GrantedMessage As MsgBoxResult = MsgBox("Необходимо подтвердить выдачу учебников в " & DGVKlassSelect.CurrentRow.Cells(2).Value & " класс" & vbNewLine & "ПРЕДМЕТ: " & DGVGrantedObmen.CurrentRow.Cells(1).Value & ".  КОЛИЧЕСТВО: " & NumUpDwKolvoObmen.Value, MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Школьная БИБЛИОТЕКА")
            ' Answering No leaves the database untouched, because every write comes after this
            ' point.
            If GrantedMessage = vbNo Then
                Exit Sub
            Else
            End If
            ' Copies the selection into form-level fields so the writes below all use one set of
            ' values.
            vUchGodGrand = DGVKlassSelect.CurrentRow.Cells(1).Value
            vKlassGrand = DGVKlassSelect.CurrentRow.Cells(2).Value
            vIDprepodaGrand = DGVKlassSelect.CurrentRow.Cells(5).Value
            vIDuchebnikaGrand = DGVGrantedObmen.CurrentRow.Cells(0).Value
            vKolvoGrand = NumUpDwKolvoObmen.Value
            ' Example: the label shows 12 and 5 are issued, so sklad becomes 7.
            Dim vSKLADUCHEBNIKNOV As Integer = Convert.ToInt32(LblSKLADObmen.Text) - vKolvoGrand
            '#########################ЗАПРОС НА ИЗМЕНЕНИЕ КОЛИЧЕСТВА УЧЕБНИКОВ НА СКЛАДЕ##############################################################################################################
            Dim UPDATEsKLAD As New OleDb.OleDbCommand("UPDATE [SchoolBook] SET [sklad]=" & vSKLADUCHEBNIKNOV & " WHERE [SchoolBook].[id]=" & vIDuchebnikaGrand, LclConStr)
            ' Each write opens and closes the shared connection itself, so the connection must be
            ' closed when the write starts.
            LclConStr.Open()
            UPDATEsKLAD.ExecuteNonQuery()
            LclConStr.Close()
            '#########################ЗАПРОС НА ИЗМЕНЕНИЕ КОЛИЧЕСТВА ВЫДАВАЕМЫХ УЧЕБНИКОВ########################################################################################################################
            Dim vGrantAllNOV As Integer = DGVGrantedObmen.CurrentRow.Cells(7).Value
            vGrantAllNOV += vKolvoGrand
            Dim UPDATEGRANT As New OleDb.OleDbCommand("UPDATE [SchoolBook] SET [grantou]=" & vGrantAllNOV & " WHERE [SchoolBook].[id]=" & vIDuchebnikaGrand, LclConStr)
            LclConStr.Open()
            UPDATEGRANT.ExecuteNonQuery()
            LclConStr.Close()
            '#########################ЗАПРОС НА ЗАДАНИЕ КОЛИЧЕСТВА УЧЕБНИКОВ В КЛАССЕ######################################################################################################################
            Select Case UchKolvoKlassCount
                Case 0
                    ' The date parameter is typed explicitly as OleDbType.Date. vDataVydachi and
                    ' vObmenStatus are set outside this handler.
                    Dim ObmenVydachaINS As String = "INSERT INTO [KlassCard] ([uchgod],[klass],[prepodid],[uchbnid],[kolvo],[grantdate],[obmen]) VALUES (?,?,?,?,?,?,?)"
                    Dim ObmenGrantedINSCMD As New OleDb.OleDbCommand(ObmenVydachaINS, LclConStr)
                    ObmenGrantedINSCMD.Parameters.AddWithValue("?", vUchGodGrand)
                    ObmenGrantedINSCMD.Parameters.AddWithValue("?", vKlassGrand)
                    ObmenGrantedINSCMD.Parameters.AddWithValue("?", vIDprepodaGrand)
                    ObmenGrantedINSCMD.Parameters.AddWithValue("?", vIDuchebnikaGrand)
                    ObmenGrantedINSCMD.Parameters.AddWithValue("?", vKolvoGrand)
                    ObmenGrantedINSCMD.Parameters.Add("?", OleDb.OleDbType.Date).Value = vDataVydachi
                    ObmenGrantedINSCMD.Parameters.AddWithValue("?", vObmenStatus)
                    LclConStr.Open()
                    ObmenGrantedINSCMD.ExecuteNonQuery()
                    LclConStr.Close()
                Case Is <> 0
                    ' Adds the new copies to the count read at the start; for example, 32 held
                    ' plus 8 gives 40.
                    Dim vSKLADKLASSNOV As Integer = vKolvoGrand + UchKolvoKlass
                    ' Matches the same class, teacher and textbook as the first lookup. The ids
                    ' are concatenated into the text, while the class is passed as a parameter.
                    Dim UPDATEsKLADKLASS As New OleDb.OleDbCommand("UPDATE [KlassCard] SET [kolvo]=" & vSKLADKLASSNOV & " WHERE [KlassCard].[uchbnid]=" & vIDuchebnikaGrand & " AND [KlassCard].[prepodid]=" & vIDprepodaGrand & " AND [KlassCard].[klass]=?", LclConStr)
                    UPDATEsKLADKLASS.Parameters.AddWithValue("?", vKlassGrand)
                    LclConStr.Open()
                    UPDATEsKLADKLASS.ExecuteNonQuery()
                    LclConStr.Close()
            End Select
            MsgBox("В " & LblKlassObmen.Text & " класс выдан учебник:" & vbNewLine & _
                    UchDefitsitPredmet & ", для " & UchDefitsitKlass & " класса" & vbNewLine & _
                    "Количество выданных экземпляров: " & vKolvoGrand & vbNewLine & _
                    "Классный руководитель: " & LblPrepodObmen.Text, vbInformation, "Школьная БИБЛИОТЕКА")
            ' Refills the exchange grid for vKlassRequest once every write is done.
            ProcFillDGVObmen(vKlassRequest)
        End If
    End Sub
    ''' <summary>
    ''' Preset buttons only set the spinner, and the chosen value still goes through the cap and
    ''' stock checks when issuing.
    ''' </summary>
    Private Sub BttKolvoObmen05_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttKolvoObmen05.Click
        NumUpDwKolvoObmen.Value = 5
    End Sub
    Private Sub BttKolvoObmen10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttKolvoObmen10.Click
        NumUpDwKolvoObmen.Value = 10
    End Sub
    Private Sub BttKolvoObmen15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttKolvoObmen15.Click
        NumUpDwKolvoObmen.Value = 15
    End Sub
    Private Sub BttKolvoObmen20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttKolvoObmen20.Click
        NumUpDwKolvoObmen.Value = 20
    End Sub
    Private Sub BttKolvoObmen25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttKolvoObmen25.Click
        NumUpDwKolvoObmen.Value = 25
    End Sub
    Private Sub BttKolvoObmen30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttKolvoObmen30.Click
        NumUpDwKolvoObmen.Value = 30
    End Sub
    Private Sub BttClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BttClose.Click
        Me.Close()
    End Sub
    '#################################################################################################################################################################################################
    Private Sub BttWinState_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BttWinState.Click '//////////ИЗМЕНЕНИЕ РАЗМЕРА ОКНА
        ' MinMax records whether this button last maximized the window, and maximizing stretches
        ' all three grids to fill it.
        If MinMax = False Then
            Me.WindowState = FormWindowState.Maximized
            DGVKlassSelect.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            DGVGrantedBooks.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            DGVGrantedObmen.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            MinMax = True
        Else
            ' Restoring turns column auto-sizing off and reapplies each grid's layout through the
            ' ProcView routines.
            Me.WindowState = FormWindowState.Normal
            DGVKlassSelect.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DGVGrantedBooks.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DGVGrantedObmen.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            ProcViewDGVKlassSelect()
            ProcViewDGVSvoi()
            ProcViewDGVObmen()
            MinMax = False
        End If
    End Sub
    Private Sub BttClose_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles BttClose.MouseEnter
        ' Brings the close button's panel to the front while the pointer is over the button.
        PanBttClose.BringToFront()
    End Sub
    Private Sub BttWinState_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles BttWinState.MouseEnter
        PanBttWinState.BringToFront()
        ' The caption changes on hover and MouseLeave sets it back to "//".
        BttWinState.Text = "| |"
    End Sub
    Private Sub BttWinState_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles BttWinState.MouseLeave
        BttWinState.Text = "//"
    End Sub
    Private Sub FormBooksGranted_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Restoring the window by any route resets the grids the same way the toggle does, but
        ' only once DgvKlassSetting is True. Clearing MinMax makes the next toggle click maximize.
        If Me.WindowState = FormWindowState.Normal And DgvKlassSetting Then
            DGVKlassSelect.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DGVGrantedBooks.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            DGVGrantedObmen.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            ProcViewDGVKlassSelect()
            ProcViewDGVSvoi()
            ProcViewDGVObmen()
            MinMax = False
        End If
    End Sub
End Class
