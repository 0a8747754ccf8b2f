' Runs the form's textbook issue workflow. A class picked in DGVKlassSelect has its grade turned
' into a filter of textbook class ranges, and that filter fills both the own-fund and the
' exchange-fund grids. GrBoxKlassSelect, GrBoxGRANTs and GrBoxGrantObmen are shown one at a time,
' and the Accept and Cancel buttons are switched along with the issue panels. Grid selection
' handlers copy the current book's subject, class, stock and cover path into shared fields and
' labels, which the issue handler and zoom form read later. Issuing checks a 40-copy limit per
' class record and the stock, then updates [SchoolBook] and inserts or updates a [KlassCard] row.
Imports System.Data.OleDb

Partial Public Class FormBooksGranted
    Inherits System.Windows.Forms.Form

#Region "БЫРА! ВЫБОР КЛАССА"
    
    ''' <summary>
    ''' Confirms the chosen class: derives its grade, builds vKlassRequest, loads both fund grids
    ''' with it and switches the form to the own-fund issue panel.
    ''' </summary>
    Private Sub BttYES1_Click(sender As System.Object, e As System.EventArgs) Handles BttYES1.Click


        ' Cells(2) holds the class name and its grade is the leading digits: one character for a
        ' two-character name and two for a three-character one, e.g. '7Б' gives 7 and '10А' gives
        ' 10. Other lengths leave vKlassRequestProm as it was.
        If Len(DGVKlassSelect.CurrentRow.Cells(2).Value) = 2 Then
            vKlassRequestProm = Strings.Left(DGVKlassSelect.CurrentRow.Cells(2).Value, 1)
        ElseIf Len(DGVKlassSelect.CurrentRow.Cells(2).Value) = 3 Then
            vKlassRequestProm = Strings.Left(DGVKlassSelect.CurrentRow.Cells(2).Value, 2)
        End If

        ' Each grade maps to a WHERE fragment over [FPU].[klass] listing the single grade and
        ' every range label containing it, so a '5-6-7' textbook appears for grades 5, 6 and 7.
        ' Grade 12 also matches textbooks labelled '11' and '10-11'.
        If vKlassRequestProm = 1 Then
            vKlassRequest = "[FPU].[klass] = '1' Or [FPU].[klass] = '1-2' Or [FPU].[klass] = '1-2-3-4'"
        ElseIf vKlassRequestProm = 2 Then
            vKlassRequest = "[FPU].[klass] = '2' Or [FPU].[klass] = '1-2' Or [FPU].[klass] = '1-2-3-4'"
        ElseIf vKlassRequestProm = 3 Then
            vKlassRequest = "[FPU].[klass] = '3' Or [FPU].[klass] = '3-4' Or [FPU].[klass] = '1-2-3-4'"
        ElseIf vKlassRequestProm = 4 Then
            vKlassRequest = "[FPU].[klass] = '4' Or [FPU].[klass] = '3-4' Or [FPU].[klass] = '4-5' Or [FPU].[klass] = '1-2-3-4'"
        ElseIf vKlassRequestProm = 5 Then
            vKlassRequest = "[FPU].[klass] = '5' Or [FPU].[klass] = '4-5' Or [FPU].[klass] = '5-6' Or [FPU].[klass] = '5-6-7' Or [FPU].[klass] = '5-6-7-8-9'"
        ElseIf vKlassRequestProm = 6 Then
            vKlassRequest = "[FPU].[klass] = '6' Or [FPU].[klass] = '5-6' Or [FPU].[klass] = '5-6-7' Or [FPU].[klass] = '5-6-7-8-9' Or [FPU].[klass] = '6-7'"
        ElseIf vKlassRequestProm = 7 Then
            vKlassRequest = "[FPU].[klass] = '7' Or [FPU].[klass] = '5-6-7' Or [FPU].[klass] = '5-6-7-8-9' Or [FPU].[klass] = '6-7' Or [FPU].[klass] = '7-8' Or [FPU].[klass] = '7-8-9'"
        ElseIf vKlassRequestProm = 8 Then
            vKlassRequest = "[FPU].[klass] = '8' Or [FPU].[klass] = '5-6-7-8-9' Or [FPU].[klass] = '7-8' Or [FPU].[klass] = '7-8-9' Or [FPU].[klass] = '8-9'"
        ElseIf vKlassRequestProm = 9 Then
            vKlassRequest = "[FPU].[klass] = '9' Or [FPU].[klass] = '5-6-7-8-9' Or [FPU].[klass] = '7-8-9' Or [FPU].[klass] = '8-9'"
        ElseIf vKlassRequestProm = 10 Then
            vKlassRequest = "[FPU].[klass] = '10' Or [FPU].[klass] = '10-11'"
        ElseIf vKlassRequestProm = 11 Then
            vKlassRequest = "[FPU].[klass] = '11' Or [FPU].[klass] = '10-11'"
        ElseIf vKlassRequestProm = 12 Then
            vKlassRequest = "[FPU].[klass] = '11' Or [FPU].[klass] = '10-11' Or [FPU].[klass] = '12'"
        End If

        ' Both grids get the same filter, so switching funds later only needs a refill with the
        ' stored vKlassRequest, not a new class selection.
        ProcFillDGVSvoi(vKlassRequest)
        ProcViewDGVSvoi()

        ProcFillDGVObmen(vKlassRequest)
        ProcViewDGVObmen()
        ' Issuing always starts in own-fund mode; vObmenStatus is the value written to
        ' [KlassCard].[obmen] when a new row is inserted.
        vObmenStatus = False

        ' Enter now issues from the own-fund panel and Esc closes the form; BttObmennikON later
        ' swaps these for the exchange panel's buttons.
        Me.AcceptButton = BttGRANTED
        Me.CancelButton = BttNOgrant

        GrBoxKlassSelect.Enabled = False
        GrBoxKlassSelect.Visible = False

        GrBoxGRANTs.Visible = True
        GrBoxGRANTs.Enabled = True

        LblNameForm.Text = "Выдача учебников в классы: СОБСТВЕННЫЙ ФОНД"
        LblNameForm.BackColor = Color.FromArgb(220, 255, 220)

        ' The exchange panel is filled from the same row, with its quantity preset to the pupil
        ' count in Cells(3), so it is ready if the user switches funds.
        LblKlassObmen.Text = DGVKlassSelect.CurrentRow.Cells(2).Value
        LblKlassUchKolvoObmen.Text = DGVKlassSelect.CurrentRow.Cells(3).Value
        NumUpDwKolvoObmen.Value = DGVKlassSelect.CurrentRow.Cells(3).Value

        LabelPrepod.Text = DGVKlassSelect.CurrentRow.Cells(4).Value

        DGVGrantedBooks.Focus()
    End Sub

    Private Sub BttNOgrant_Click(sender As System.Object, e As System.EventArgs) Handles BttNOgrant.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Preset buttons only set NumUpDwKolvo; its ValueChanged handler then copies the value into
    ''' vKolvoGrand.
    ''' </summary>
    Private Sub BttKolvo05_Click(sender As System.Object, e As System.EventArgs) Handles BttKolvo05.Click
        NumUpDwKolvo.Value = 5
    End Sub

    Private Sub BttKolvo10_Click(sender As System.Object, e As System.EventArgs) Handles BttKolvo10.Click
        NumUpDwKolvo.Value = 10
    End Sub

    Private Sub BttKolvo15_Click(sender As System.Object, e As System.EventArgs) Handles BttKolvo15.Click
        NumUpDwKolvo.Value = 15
    End Sub

    Private Sub BttKolvo20_Click(sender As System.Object, e As System.EventArgs) Handles BttKolvo20.Click
        NumUpDwKolvo.Value = 20
    End Sub

    Private Sub BttKolvo25_Click(sender As System.Object, e As System.EventArgs) Handles BttKolvo25.Click
        NumUpDwKolvo.Value = 25
    End Sub

    Private Sub BttKolvo30_Click(sender As System.Object, e As System.EventArgs) Handles BttKolvo30.Click
        NumUpDwKolvo.Value = 30
    End Sub

    ''' <summary>
    ''' Both quantity controls write the same vKolvoGrand, so it holds whichever changed last;
    ''' BttGRANTED_Click reads NumUpDwKolvo again on confirmation instead of relying on this field.
    ''' </summary>
    Private Sub NumUpDwKolvo_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumUpDwKolvo.ValueChanged
        vKolvoGrand = Convert.ToInt32(NumUpDwKolvo.Value)
    End Sub

    Private Sub NumUpDownKolvoObmen_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumUpDwKolvoObmen.ValueChanged
        vKolvoGrand = Convert.ToInt32(NumUpDwKolvoObmen.Value)
    End Sub

    ''' <summary>
    ''' The zoom form is shown owned by this one while this form is disabled; ImgZoomCvr, set by the
    ''' grid selection handlers, holds the path of the cover currently displayed.
    ''' </summary>
    Private Sub FormBooksGrantedPictureBoxCOVERmin_Click(sender As System.Object, e As System.EventArgs) Handles PicBoxCOVERmin.Click
        FormIMGZoom.Show(Me)
        Me.Enabled = False
    End Sub
    Private Sub PicBoxCOVERminObmen_Click(sender As System.Object, e As System.EventArgs) Handles PicBoxCOVERminObmen.Click
        FormIMGZoom.Show(Me)
        Me.Enabled = False
    End Sub

    ''' <summary>
    ''' Returns to class selection by hiding both issue panels; AcceptButton and CancelButton keep
    ''' whatever the last issue panel set.
    ''' </summary>
    Private Sub BttBack_Click(sender As System.Object, e As System.EventArgs) Handles BttBack.Click
        GrBoxKlassSelect.Visible = True
        GrBoxKlassSelect.Enabled = True

        GrBoxGRANTs.Enabled = False
        GrBoxGRANTs.Visible = False

        GrBoxGrantObmen.Enabled = False
        GrBoxGrantObmen.Visible = False

        LblNameForm.Text = "Выдача учебников в классы: ВЫБОР КЛАССА"
        LblNameForm.BackColor = Color.LightSkyBlue

    End Sub

    ''' <summary>
    ''' Double-clicking a class goes through BttYES1, so both entry points share one path.
    ''' </summary>
    Private Sub DGVKlassSelect_CellContentDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVKlassSelect.CellContentDoubleClick
        BttYES1.PerformClick()
    End Sub

    Private Sub DGVKlassSelect_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles DGVKlassSelect.SelectionChanged
        ' CurrentRow is Nothing when the grid is empty or being rebound, and the Cells accesses
        ' below would throw without this check.
        If DGVKlassSelect.CurrentRow IsNot Nothing Then
            LabelKlass.Text = DGVKlassSelect.CurrentRow.Cells(2).Value
            LabelKlassUchKolvo.Text = DGVKlassSelect.CurrentRow.Cells(3).Value
            ' Cells(3) is the pupil count and becomes the default number of copies to issue.
            NumUpDwKolvo.Value = DGVKlassSelect.CurrentRow.Cells(3).Value
            LabelPrepod.Text = DGVKlassSelect.CurrentRow.Cells(4).Value

            ' The old image is disposed only after the new one is assigned, so the PictureBox
            ' never paints a disposed image; Image.FromFile keeps its file open until the image is
            ' disposed.
            Dim oldPhoto As Image = PicBoxPrepodPhoto.Image
            ' Cells(6) holds the teacher photo file name under FlPthPhoto; a missing file falls
            ' back to no-image-prepod.png, which must itself exist or FromFile throws.
            If System.IO.File.Exists(FlPthPhoto & DGVKlassSelect.CurrentRow.Cells(6).Value) = True Then
                PicBoxPrepodPhoto.Image = Image.FromFile(FlPthPhoto & DGVKlassSelect.CurrentRow.Cells(6).Value)
            Else
                PicBoxPrepodPhoto.Image = Image.FromFile(FlPthPhoto & "no-image-prepod" & ".png")
            End If
            If oldPhoto IsNot Nothing Then oldPhoto.Dispose()
        End If
    End Sub

    Private Sub DGVGrantedBooks_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles DGVGrantedBooks.SelectionChanged
        If Not IsNothing(DGVGrantedBooks.CurrentRow) Then
            ' Subject and class go into shared fields used in the shortage and success messages of
            ' BttGRANTED_Click. The exchange grid writes the same fields, so they reflect
            ' whichever grid changed selection last.
            UchDefitsitPredmet = DGVGrantedBooks.CurrentRow.Cells(1).Value
            UchDefitsitKlass = DGVGrantedBooks.CurrentRow.Cells(2).Value
            LabelIzdatel.Text = DGVGrantedBooks.CurrentRow.Cells(4).Value
            LabelIzdan.Text = DGVGrantedBooks.CurrentRow.Cells(5).Value
            ' LabelSKLAD is the stock figure BttGRANTED_Click parses and subtracts from, so
            ' Cells(8) must convert to an integer.
            LabelSKLAD.Text = DGVGrantedBooks.CurrentRow.Cells(8).Value
            LabelKTLG.Text = DGVGrantedBooks.CurrentRow.Cells(10).Value

            Dim oldCover As Image = PicBoxCOVERmin.Image
            ' Cells(9) is the cover code; asterisks are stripped to form the file name, e.g.
            ' '0412*' gives 0412.jpg under FlPthCover.
            If System.IO.File.Exists(FlPthCover & Replace(DGVGrantedBooks.CurrentRow.Cells(9).Value.ToString, "*", "") & ".jpg") = True Then
                PicBoxCOVERmin.Image = Image.FromFile(FlPthCover & Replace(DGVGrantedBooks.CurrentRow.Cells(9).Value.ToString, "*", "") & ".jpg")
                ImgZoomCvr = FlPthCover & Replace(DGVGrantedBooks.CurrentRow.Cells(9).Value.ToString, "*", "") & ".jpg"
            Else
                PicBoxCOVERmin.Image = Image.FromFile(FlPthCover & "_noimg" & ".png")
                ImgZoomCvr = FlPthCover & "_noimg" & ".png"
            End If
            ' Disposed after replacement for the same reason as the teacher photo.
            If oldCover IsNot Nothing Then oldCover.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors DGVGrantedBooks_SelectionChanged for the exchange grid, without the catalogue label.
    ''' </summary>
    Private Sub DGVGrantedObmen_SelectionChanged(sender As System.Object, e As System.EventArgs) Handles DGVGrantedObmen.SelectionChanged
        If Not IsNothing(DGVGrantedObmen.CurrentRow) Then
            UchDefitsitPredmet = DGVGrantedObmen.CurrentRow.Cells(1).Value
            UchDefitsitKlass = DGVGrantedObmen.CurrentRow.Cells(2).Value

            LbllIzdatelObmen.Text = DGVGrantedObmen.CurrentRow.Cells(4).Value
            LblIzdanObmen.Text = DGVGrantedObmen.CurrentRow.Cells(5).Value
            LblSKLADObmen.Text = DGVGrantedObmen.CurrentRow.Cells(8).Value
            Dim oldCoverObmen As Image = PicBoxCOVERminObmen.Image

            If System.IO.File.Exists(FlPthCover & Replace(DGVGrantedObmen.CurrentRow.Cells(9).Value.ToString, "*", "") & ".jpg") = True Then
                PicBoxCOVERminObmen.Image = Image.FromFile(FlPthCover & Replace(DGVGrantedObmen.CurrentRow.Cells(9).Value.ToString, "*", "") & ".jpg")
                ImgZoomCvr = FlPthCover & Replace(DGVGrantedObmen.CurrentRow.Cells(9).Value.ToString, "*", "") & ".jpg"
            Else
                PicBoxCOVERminObmen.Image = Image.FromFile(FlPthCover & "_noimg" & ".png")
                ImgZoomCvr = FlPthCover & "_noimg" & ".png"
            End If
            If oldCoverObmen IsNot Nothing Then oldCoverObmen.Dispose()
        End If
    End Sub

#End Region

#Region "ВКЛ/ВЫКЛ режим обменного фонда"

    ''' <summary>
    ''' Returns to own-fund mode: only the own-fund grid is refilled with the stored filter, and
    ''' Enter and Esc go back to the own-fund buttons.
    ''' </summary>
    Private Sub BttObmennikOFF_Click(sender As System.Object, e As System.EventArgs) Handles BttObmennikOFF.Click
        vObmenStatus = False
        ProcFillDGVSvoi(vKlassRequest)
        LblNameForm.Text = "Выдача учебников в классы: СОБСТВЕННЫЙ ФОНД"
        LblNameForm.BackColor = Color.FromArgb(220, 255, 220)
        GrBoxKlassSelect.Enabled = False
        GrBoxKlassSelect.Visible = False
        GrBoxGrantObmen.Enabled = False
        GrBoxGrantObmen.Visible = False
        GrBoxGRANTs.Enabled = True
        GrBoxGRANTs.Visible = True

        Me.AcceptButton = BttGRANTED
        Me.CancelButton = BttNOgrant
    End Sub

    ''' <summary>
    ''' Switches to exchange-fund mode; vObmenStatus stays True until BttObmennikOFF or a new class
    ''' confirmation resets it.
    ''' </summary>
    Private Sub BttObmennikON_Click(sender As System.Object, e As System.EventArgs) Handles BttObmennikON.Click
        vObmenStatus = True
        ProcFillDGVObmen(vKlassRequest)
        LblNameForm.Text = "Выдача учебников в классы: ОБМЕННЫЙ ФОНД"
        LblNameForm.BackColor = Color.FromArgb(255, 235, 220)
        GrBoxKlassSelect.Enabled = False
        GrBoxKlassSelect.Visible = False
        GrBoxGRANTs.Enabled = False
        GrBoxGRANTs.Visible = False
        GrBoxGrantObmen.Enabled = True
        GrBoxGrantObmen.Visible = True

        Me.AcceptButton = BttGRANTEDObmen
        Me.CancelButton = BttNOgrantObmen
    End Sub

    ''' <summary>
    ''' Same as BttBack_Click, reached from the exchange panel.
    ''' </summary>
    Private Sub BttBackObmen_Click(sender As System.Object, e As System.EventArgs) Handles BttBackObmen.Click
        GrBoxKlassSelect.Enabled = True
        GrBoxKlassSelect.Visible = True
        GrBoxGRANTs.Enabled = False
        GrBoxGRANTs.Visible = False
        GrBoxGrantObmen.Enabled = False
        GrBoxGrantObmen.Visible = False

        LblNameForm.Text = "Выдача учебников в классы: ВЫБОР КЛАССА"
        LblNameForm.BackColor = Color.LightSkyBlue
    End Sub

    Private Sub BttNOgrantObmen_Click(sender As System.Object, e As System.EventArgs) Handles BttNOgrantObmen.Click
        Me.Close()
    End Sub

#End Region

    ''' <summary>
    ''' Issues copies of the selected own-fund textbook to the selected class. It enforces the
    ''' 40-copy limit on any existing record, checks stock and asks for confirmation, then updates
    ''' [SchoolBook] and [KlassCard] and reloads the grid.
    ''' </summary>
    Private Sub BttGRANTED_Click(sender As System.Object, e As System.EventArgs) Handles BttGRANTED.Click
        'Проверка - выдавался ли уже этот учебник этому классу
        Dim CommandTwo = New OleDbCommand("SELECT [kolvo] FROM [KlassCard] WHERE [KlassCard].[klass] = ? AND [KlassCard].[prepodid] = " & DGVKlassSelect.CurrentRow.Cells(5).Value & " AND [KlassCard].[uchbnid] = " & DGVGrantedBooks.CurrentRow.Cells(0).Value, LclConStr)
        ' OleDb binds ? placeholders by position, not by name, so this fills the single ? for
        ' [klass]; the teacher id Cells(5) and textbook id Cells(0) are concatenated into the
        ' text.
        CommandTwo.Parameters.AddWithValue("@klass", Convert.ToString(DGVKlassSelect.CurrentRow.Cells(2).Value))
        Dim DataAdapterTwo = New OleDbDataAdapter(CommandTwo)
        Dim DataTableTwo = New DataTable()
        DataAdapterTwo.Fill(DataTableTwo)

        ' A matching row means this class already holds this textbook under this teacher.
        ' UchKolvoKlassCount records that for the insert-or-update choice below, and UchKolvoKlass
        ' keeps the current count.
        Dim UchKolvoRowsCount As Integer = DataTableTwo.Rows.Count
        If UchKolvoRowsCount > 0 Then
            UchKolvoKlassCount = 1
            UchKolvoKlass = DataTableTwo(0)(0)
            ' The limit counts existing plus new copies: with 32 held and 10 requested, 42 exceeds
            ' 40 and the message suggests at most 8. An existing count above 40 is caught by the
            ' second test for any request.
            If UchKolvoKlass = 40 Then
                MsgBox("Данная версия программы не позволяет выдавать в классы более 40 экземпляров одного учебника.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                Exit Sub
            ElseIf UchKolvoKlass + NumUpDwKolvo.Value > 40 Then
                MsgBox("Данная версия программы не позволяет выдавать в классы более 40 экземпляров одного учебника" & vbNewLine & _
                       "Необходимо уменьшить количество выдаваемых учебников до: " & 40 - UchKolvoKlass, MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
                Exit Sub
            End If

        ElseIf UchKolvoRowsCount = 0 Then
            UchKolvoKlassCount = 0
        End If

        ' Stock comes from LabelSKLAD as last set by the grid selection; a request larger than
        ' that is refused before any confirmation.
        If NumUpDwKolvo.Value > Convert.ToInt32(LabelSKLAD.Text) Then
            MsgBox("На библиотечном складе образовался дефицит учебника " & UchDefitsitPredmet & ", " & UchDefitsitKlass & "кл. " & _
                   "Возможно не все экземпляры данного учебника возвращены на подотчет библиотеки. " & _
                   "Проверьте наличие задолженностей." & vbNewLine & _
                   "Не могу выдать экземпляров больше, чем имеется на складе.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub

        Else
            ' Nothing is written unless the user answers Yes; either answer still ends in the grid
            ' reload below.
            Dim MsgBox01 = MsgBox("Необходимо подтвердить выдачу учебников в " & DGVKlassSelect.CurrentRow.Cells(2).Value & " класс" & vbNewLine & _
                    "ПРЕДМЕТ: " & DGVGrantedBooks.CurrentRow.Cells(1).Value & ".  " + _
                    "КОЛИЧЕСТВО: " & NumUpDwKolvo.Value, vbCritical + vbYesNo, "Школьная БИБЛИОТЕКА")

            'Запись данных по выдаче учебника
            If MsgBox01 = vbYes Then
                ' Class row columns: Cells(1) is the school year, Cells(2) the class name,
                ' Cells(5) the teacher id.
                vUchGodGrand = DGVKlassSelect.CurrentRow.Cells(1).Value
                vKlassGrand = DGVKlassSelect.CurrentRow.Cells(2).Value
                vIDprepodaGrand = DGVKlassSelect.CurrentRow.Cells(5).Value
                vIDuchebnikaGrand = DGVGrantedBooks.CurrentRow.Cells(0).Value
                vKolvoGrand = Convert.ToInt32(NumUpDwKolvo.Value)

                ' Stock drops by the issued count, e.g. 25 in stock with 20 issued writes 5.
                Dim UchKolvoSklad As Integer = Convert.ToInt32(Convert.ToInt32(LabelSKLAD.Text) - NumUpDwKolvo.Value)
                Dim CmdSendSkladUpdate = New OleDbCommand("UPDATE [SchoolBook] SET [sklad]=" & UchKolvoSklad & " WHERE [SchoolBook].[id]=" & vIDuchebnikaGrand, LclConStr)
                ' Each statement opens and closes LclConStr on its own, with no transaction, so an
                ' exception in a later statement leaves the earlier updates in place.
                LclConStr.Open()
                CmdSendSkladUpdate.ExecuteNonQuery()
                LclConStr.Close()

                ' Cells(7) is the total already issued for this textbook; the new count is added
                ' to it, e.g. 30 plus 20 writes 50 to [grantou].
                Dim UchKolvoGrant As Integer = DGVGrantedBooks.CurrentRow.Cells(7).Value
                UchKolvoGrant = UchKolvoGrant + vKolvoGrand
                Dim CmdSendGRANTupdate = New OleDbCommand("UPDATE [SchoolBook] SET [grantou]=" & UchKolvoGrant & " WHERE [SchoolBook].[id]=" & vIDuchebnikaGrand, LclConStr)
                LclConStr.Open()
                CmdSendGRANTupdate.ExecuteNonQuery()
                LclConStr.Close()

                ' With no earlier record a new [KlassCard] row is inserted; otherwise the new
                ' copies are added to its [kolvo]. The update matches rows by textbook id,
                ' teacher id and class, as the lookup above does.
                Select Case UchKolvoKlassCount
                    Case Is = 0
                        ' The two ? placeholders take the school year and class in that order,
                        ' matching the AddWithValue calls; the date is quoted as text and
                        ' vObmenStatus is concatenated in its Boolean text form.
                        Dim KlassInsertSql As String = "INSERT INTO [KlassCard] ([uchgod],[klass],[prepodid],[uchbnid],[kolvo],[grantdate],[obmen]) VALUES (?,?," & _
                                                       vIDprepodaGrand & "," & vIDuchebnikaGrand & "," & _
                                                       vKolvoGrand & ",'" & vDataVydachi & "'," & vObmenStatus & ")"
                        Dim CmdKlassInsert As New OleDbCommand(KlassInsertSql, LclConStr)
                        ' If(..., "") sends an empty string when the value is Nothing.
                        CmdKlassInsert.Parameters.AddWithValue("@uchgod", If(vUchGodGrand, ""))
                        CmdKlassInsert.Parameters.AddWithValue("@klass", If(vKlassGrand, ""))
                        LclConStr.Open()
                        CmdKlassInsert.ExecuteNonQuery()
                        LclConStr.Close()

                    Case Is <> 0
                        ' The new total is existing plus issued, e.g. 12 held and 8 issued writes
                        ' 20; the limit check above keeps it at or below 40.
                        Dim UchKolvoKlassUPD As Integer = vKolvoGrand + UchKolvoKlass
                        Dim CmdKlassUpdate = New OleDbCommand("UPDATE [KlassCard] SET [kolvo]=" & UchKolvoKlassUPD & " WHERE [KlassCard].[uchbnid]=" & vIDuchebnikaGrand & " AND [KlassCard].[prepodid]=" & vIDprepodaGrand & " AND [KlassCard].[klass]=?", LclConStr)
                        CmdKlassUpdate.Parameters.AddWithValue("@klass", vKlassGrand)
                        LclConStr.Open()
                        CmdKlassUpdate.ExecuteNonQuery()
                        LclConStr.Close()
                End Select

                MsgBox("В " & LabelKlass.Text & " класс выдан учебник:" & vbNewLine & _
                       UchDefitsitPredmet & ", для " & UchDefitsitKlass & " класса" & vbNewLine & _
                       "Количество выданных экземпляров: " & vKolvoGrand & vbNewLine & _
                       "Классный руководитель: " & LabelPrepod.Text, MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            End If
            ' Reloading the own-fund grid shows the updated stock and issued counts for the next
            ' issue.
            ProcFillDGVSvoi(vKlassRequest)

        End If
    End Sub

End Class
