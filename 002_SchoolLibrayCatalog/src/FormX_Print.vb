' Lets the user trim and restyle a grid of data, then preview or print it. DGV_Print is the grid,
' and its rows, columns, font and row height can be edited in overlay panels before output.
' setObjects builds the text blocks and a PrintDGV renderer, and PrintDocument1's PrintPage
' handler hands each page to that renderer. Page orientation and margins come from
' VariablesKit.PaperAlbum, and the page setup dialog can override them. The VariablesKit flags
' record which form opened this one, so closing resets that flag and re-enables and reactivates
' the matching form.
Imports System.Drawing
Imports System.Reflection
Imports System.Text
Imports System.IO
Imports System.Windows.Forms.DataGridView
Imports System.Drawing.Printing
Imports System.Windows.Forms


''' <summary>
''' Form-level fields carry state between handlers: the window-state toggle, the font values saved
''' before the font panel opens, the column picked for deletion, and the renderer with its text
''' blocks.
''' </summary>
Public Class FormX_Print

    '============================================================================================================================================
    '   Переменные уровня ФОРМЫ
    Dim MinMax As New Boolean
    ''' <summary>
    ''' Point size applied by the font handlers; the radio buttons and BttFontSet_Click set it, and
    ''' CmbBoxFontName_SelectedIndexChanged and BttFontSetOk_Click read it.
    ''' </summary>
    Dim FontSize As Integer
    ''' <summary>
    ''' Index in CmbBoxColsName of the column chosen for removal. It equals the grid column index
    ''' because the combo is filled in column order.
    ''' </summary>
    Dim CmdIndxSelect As Integer
    ''' <summary>
    ''' Font size, row height and font name captured when the font panel opens, so
    ''' BttFontSetEsc_Click can put them back.
    ''' </summary>
    Dim FontSizeOld As Integer
    Dim RowHeightOld As Integer
    Dim FontNameOld As String

    ''' <summary>
    ''' Header, running title and the four extra blocks passed to PrintDGV; blocks 3 to 6 are
    ''' assigned only for the book-card printout.
    ''' </summary>
    Dim block1 As txtBlock
    Dim block2 As txtBlock
    Dim block3 As txtBlock
    Dim block4 As txtBlock
    Dim block5 As txtBlock
    Dim block6 As txtBlock

    ''' <summary>
    ''' Renderer rebuilt by setObjects before each preview or print, then driven page by page from
    ''' PrintDocument1_PrintPage.
    ''' </summary>
    Dim prtDoc As PrintDGV
    '============================================================================================================================================

    '-------------------------------------------------------------------------------------------------------
    ''' <summary> Устанавливает параметры включения ДВОЙНОЙ ЭКРАННОЙ БУФЕРИЗАЦИИ для целевого объекта 
    ''' </summary>
    ''' <param name="control"> Объект - </param>
    Public Shared Sub SetDoubleBuffered(ByVal control As Control)
        ' DoubleBuffered is a protected member of Control, so it is set through reflection on the
        ' Control type with NonPublic and Instance flags, making the control paint through a back
        ' buffer.
        GetType(Control).InvokeMember("DoubleBuffered", BindingFlags.SetProperty Or BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, control, New Object() {True})
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    Private Sub setObjects()
        ' The header block takes the form's current header label text, so edits made on screen
        ' since the last call are included.
        block1 = New txtBlock(LblFormHeader.Text)
        With block1
            .txtFont = New Font(FontFamily.GenericSerif, 16, FontStyle.Bold)
            .HAlignment = StringAlignment.Center
            .rectBrush = Brushes.WhiteSmoke
            .txtBrush = Brushes.Black
        End With

        block2 = New txtBlock(TxBoxColontitul.Text)
        With block2
            ' Unlike the other blocks, this font is sized in pixels (GraphicsUnit.Pixel), not the
            ' default points.
            .txtFont = New Font(FontFamily.GenericSansSerif, 14, FontStyle.Bold, GraphicsUnit.Pixel)
            .HAlignment = StringAlignment.Far
            .txtBrush = Brushes.Black
        End With

        ' Blocks 3 to 6 are built only for a book-card printout. In any other case these fields
        ' keep whatever an earlier call left in them, or Nothing if no such call was made.
        If VariablesKit.FormBooksCardPrint Then
            block3 = New txtBlock(LblBlock3.Text)
            With block3
                .txtFont = New Font(FontFamily.GenericSerif, 12, FontStyle.Regular)
                .HAlignment = StringAlignment.Center
                .txtBrush = Brushes.Black
            End With

            block4 = New txtBlock(LblBlock4.Text)
            With block4
                .txtFont = New Font(FontFamily.GenericSerif, 14, FontStyle.Bold)
                .HAlignment = StringAlignment.Near
                .txtBrush = Brushes.Black
            End With

            block5 = New txtBlock(LblBlock5.Text)
            With block5
                .txtFont = New Font(FontFamily.GenericSerif, 12, FontStyle.Regular)
                .HAlignment = StringAlignment.Near
                .txtBrush = Brushes.Black
            End With

            block6 = New txtBlock(LblBlock6.Text)
            With block6
                .txtFont = New Font(FontFamily.GenericSerif, 12, FontStyle.Regular)
                .HAlignment = StringAlignment.Near
                .txtBrush = Brushes.Black
            End With
        End If


        ' All six blocks go to the renderer positionally, along with the number 20.
        prtDoc = New PrintDGV(block1, _
                              block2, _
                              block3, _
                              block4, _
                              block5, _
                              block6, _
                              20)
        ' Turns on page numbering in the renderer.
        prtDoc.isPagesNumShow = True

    End Sub
    '-------------------------------------------------------------------------------------------------------

    Private Sub FormX_Print_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Clears the open marker set in Load, then appends an unload line to the log file in UTF-8
        ' if logging is on.
        VariablesKit.FormXPrintOpen = False
        If VariablesKit.LogEnabled = True Then
            Using writer As New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                writer.WriteLine(TimeString & "  FormX_Print unLoad - Ok.")
            End Using
        End If
        ' Disposes the form and forces a garbage collection right after it closes.
        Me.Dispose()
        GC.Collect()
    End Sub
    '-------------------------------------------------------------------------------------------------------

    Private Sub FormX_Print_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Each flag marks the form that opened this print window. The matching block resets the
        ' flag, re-enables that form and brings it to the front. More than one block runs if more
        ' than one flag is set.
        If VariablesKit.FormOtchtPotrebOtherOuPrint Then
            VariablesKit.FormOtchtPotrebOtherOuPrint = False
            FormOtchtPotrebnostOtherOU.Enabled = True
            FormOtchtPotrebnostOtherOU.Activate()
        End If
        If VariablesKit.FormOtchtObespechOtherOUPrint Then
            VariablesKit.FormOtchtObespechOtherOUPrint = False
            FormOtchtObespechOtherOU.Enabled = True
            FormOtchtObespechOtherOU.Activate()
        End If
        If VariablesKit.FormAbnmntPrepPrint Then
            VariablesKit.FormAbnmntPrepPrint = False
            FormAbnmntPrep.Enabled = True
            FormAbnmntPrep.Activate()
        End If
        If VariablesKit.FormAbnmntUchnPrint Then
            VariablesKit.FormAbnmntUchnPrint = False
            FormAbnmntUchn.Enabled = True
            FormAbnmntUchn.Activate()
        End If
        If VariablesKit.FormBooksCardPrint Then
            VariablesKit.FormBooksCardPrint = False
            FormBooksCard.Enabled = True
            FormBooksCard.Activate()
        End If
        If VariablesKit.FormBooksObmenReturnPrint Then
            VariablesKit.FormBooksObmenReturnPrint = False
            FormBooksObmenReturn.Enabled = True
            FormBooksObmenReturn.Activate()
        End If
        If VariablesKit.FormBooksAddPrint Then
            VariablesKit.FormBooksAddPrint = False
            FormBooksAdd.Enabled = True
            FormBooksAdd.Activate()
        End If
        If VariablesKit.FormViewBDPrint Then
            VariablesKit.FormViewBDPrint = False
            FormViewBD.Enabled = True
            FormViewBD.Activate()
        End If
        If VariablesKit.FormViewBDminPrint Then
            VariablesKit.FormViewBDminPrint = False
            FormViewBDmin.Enabled = True
            FormViewBDmin.Activate()
        End If
        If VariablesKit.FormDolghnikiPrint Then
            VariablesKit.FormDolghnikiPrint = False
            FormDolghniki.Enabled = True
            FormDolghniki.Activate()
        End If
        If VariablesKit.FormFpuPrint Then
            VariablesKit.FormFpuPrint = False
            FormFPU.Enabled = True
            FormFPU.Activate()
        End If
        If VariablesKit.FormKlassCardPrint Then
            VariablesKit.FormKlassCardPrint = False
            FormKlassCard.Enabled = True
            FormKlassCard.Activate()
        End If
        If VariablesKit.FormKsuPrint Then
            VariablesKit.FormKsuPrint = False
            FormKSU.Enabled = True
            FormKSU.Activate()
        End If
        If VariablesKit.FormOtchtExcelPrint Then
            VariablesKit.FormOtchtExcelPrint = False
            FormOtchtExcel.Enabled = True
            FormOtchtExcel.Activate()
        End If
        If VariablesKit.FormOtchtObespechPrint Then
            VariablesKit.FormOtchtObespechPrint = False
            FormOtchtObespech.Enabled = True
            FormOtchtObespech.Activate()
        End If
        If VariablesKit.FormOtchtPostupleniePrint Then
            VariablesKit.FormOtchtPostupleniePrint = False
            FormOtchtPostuplenie.Enabled = True
            FormOtchtPostuplenie.Activate()
        End If
        If VariablesKit.FormOtchtPotrebnostPrint Then
            VariablesKit.FormOtchtPotrebnostPrint = False
            FormOtchtPotrebnost.Enabled = True
            FormOtchtPotrebnost.Activate()
        End If
        If VariablesKit.FormOtchtObmenPrint Then
            VariablesKit.FormOtchtObmenPrint = False
            FormOtchtObmen.Enabled = True
            FormOtchtObmen.Activate()
        End If
        If VariablesKit.FormOtchtSpisaniePrint Then
            VariablesKit.FormOtchtSpisaniePrint = False
            FormOtchtSpisanie.Enabled = True
            FormOtchtSpisanie.Activate()
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------

    Private Sub FormX_Print_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Resets the window-state toggle so the first BttWinState click maximizes.
        MinMax = False

        ' Hiding item 0 of the preview dialog's toolbar, the dialog's own print button, leaves
        ' printing to BttPrintGo and its PrintDialog. The toolbar is a ToolStrip on .NET and a
        ' ToolBar under Mono.
        For Each Ctl As Control In PrintPreviewDialog1.Controls
            ' Hiding item 0 of the preview dialog's toolbar removes the dialog's own print button,
            ' leaving printing to BttPrintGo and its PrintDialog. The toolbar is a ToolStrip on
            ' .NET and a ToolBar under Mono.
            If TypeOf Ctl Is ToolStrip Then CType(Ctl, ToolStrip).Items(0).Visible = False
            If TypeOf Ctl Is ToolBar Then CType(Ctl, ToolBar).Buttons(0).Visible = False
        Next

        ' Ensures the page setup dialog has settings objects before its margins and orientation
        ' are written below.
        If PageSetupDialog1.PageSettings Is Nothing Then
            PageSetupDialog1.PageSettings = New PageSettings
        End If
        If PageSetupDialog1.PrinterSettings Is Nothing Then
            PageSetupDialog1.PrinterSettings = New PrinterSettings
        End If

        ' Margins are (left, right, top, bottom) in hundredths of an inch. In landscape the wide
        ' 70 margin is at the top; in portrait it is on the left. The dialog and PrintDocument1
        ' get the same values so they start out in agreement.
        If VariablesKit.PaperAlbum Then
            PageSetupDialog1.MinMargins = New Printing.Margins(20, 20, 20, 20)
            PageSetupDialog1.PageSettings.Margins = New Printing.Margins(20, 20, 70, 20)
            PageSetupDialog1.PageSettings.Landscape = True
            PrintDocument1.DefaultPageSettings.Margins = New Printing.Margins(20, 20, 70, 20)
            PrintDocument1.DefaultPageSettings.Landscape = True
        Else
            PageSetupDialog1.MinMargins = New Printing.Margins(20, 20, 20, 20)
            PageSetupDialog1.PageSettings.Margins = New Printing.Margins(70, 20, 20, 20)
            PageSetupDialog1.PageSettings.Landscape = False
            PrintDocument1.DefaultPageSettings.Margins = New Printing.Margins(70, 20, 20, 20)
            PrintDocument1.DefaultPageSettings.Landscape = False
        End If

        ' Double buffering on the grid reduces flicker while rows are resized or removed.
        SetDoubleBuffered(DGV_Print)

        ' Marks the print form as open for the rest of the program, and writes a load line to the
        ' log, starting with a blank line, when logging is enabled.
        VariablesKit.FormXPrintOpen = True
        If VariablesKit.LogEnabled = True Then
            Using writer As New StreamWriter(VariablesKit.LogFilePth, True, System.Text.Encoding.UTF8)
                writer.WriteLine(vbCrLf & TimeString & "  FormX_Print Load - Ok.")
            End Using
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------

    Private Sub FormX_Print_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDoubleClick
        ' A double-click on the form surface acts like the window-state button.
        BttWinState.PerformClick()
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------

    Private Sub FormX_Print_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        ' Acts only while the left button is held. The message is built for this form's handle and
        ' passed to its own WndProc; Capture is then released so the form does not keep the mouse.
        If e.Button <> MouseButtons.Left Then Exit Sub
        Me.WndProc(Message.Create(Me.Handle, &HA1, New IntPtr(2), IntPtr.Zero))
        Me.Capture = False
    End Sub
    '-------------------------------------------------------------------------------------------------------


    '-------------------------------------------------------------------------------------------------------

    Private Sub FormX_Print_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        ' Reapplies the same orientation and margins as Load once the form is first shown, so the
        ' PaperAlbum value at that moment decides them.
        If VariablesKit.PaperAlbum Then
            PageSetupDialog1.MinMargins = New Printing.Margins(20, 20, 20, 20)
            PageSetupDialog1.PageSettings.Margins = New Printing.Margins(20, 20, 70, 20)
            PageSetupDialog1.PageSettings.Landscape = True
            PrintDocument1.DefaultPageSettings.Margins = New Printing.Margins(20, 20, 70, 20)
            PrintDocument1.DefaultPageSettings.Landscape = True
        Else
            PageSetupDialog1.MinMargins = New Printing.Margins(20, 20, 20, 20)
            PageSetupDialog1.PageSettings.Margins = New Printing.Margins(70, 20, 20, 20)
            PageSetupDialog1.PageSettings.Landscape = False
            PrintDocument1.DefaultPageSettings.Margins = New Printing.Margins(70, 20, 20, 20)
            PrintDocument1.DefaultPageSettings.Landscape = False
        End If
    End Sub

    ''' <summary>
    ''' Flips on every size change, whatever causes it. Trace: it starts False; BttWinState
    ''' maximizes, SizeChanged sets True; the next click therefore restores to Normal, and
    ''' SizeChanged sets False again.
    ''' </summary>
    Private Sub FormX_Print_SizeChanged(sender As Object, e As System.EventArgs) Handles MyBase.SizeChanged
        If Not MinMax Then
            MinMax = True
        Else
            MinMax = False
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------


    Private Sub CmbBoxColsName_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbBoxColsName.SelectedIndexChanged
        ' Keeps the chosen index for BttDelColsOk_Click; it is -1 if the selection is cleared.
        CmdIndxSelect = CmbBoxColsName.SelectedIndex()
    End Sub

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub BttFontSetEsc_Click(sender As System.Object, e As System.EventArgs) Handles BttFontSetEsc.Click
        ' Restores the grid to the saved font name and whole-number size. Setting the row-height
        ' box back to the saved value re-runs its ValueChanged handler, which resizes every row,
        ' but only if the value actually differs.
        DGV_Print.Font = New System.Drawing.Font(FontNameOld, FontSizeOld, System.Drawing.FontStyle.Regular)
        NumUpDwnHeightRowDGV.Value = RowHeightOld
        PanFontSetBack.Enabled = False
        PanFontSetBack.Visible = False
        PanPrintData.Enabled = True
        PanBttHlp.Enabled = True
        PanBttWinState.Enabled = True
        PanBttClose.Enabled = True
    End Sub
    '-------------------------------------------------------------------------------------------------------


    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub BttFontSetOk_Click(sender As System.Object, e As System.EventArgs) Handles BttFontSetOk.Click
        ' Closes the font panel, re-enables the main panels, and applies the chosen font name at
        ' the current FontSize.
        PanFontSetBack.Enabled = False
        PanFontSetBack.Visible = False
        PanPrintData.Enabled = True
        PanBttHlp.Enabled = True
        PanBttWinState.Enabled = True
        PanBttClose.Enabled = True

        DGV_Print.Font = New System.Drawing.Font(CmbBoxFontName.Text, FontSize, System.Drawing.FontStyle.Regular)
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub CmbBoxFontName_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CmbBoxFontName.SelectedIndexChanged
        ' Previews the selected font at once, using FontSize as last set by BttFontSet_Click or a
        ' size radio button.
        DGV_Print.Font = New System.Drawing.Font(CmbBoxFontName.Text, FontSize, System.Drawing.FontStyle.Regular)
    End Sub
    '-------------------------------------------------------------------------------------------------------


    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub NumUpDwnHeightRowDGV_ValueChanged(sender As System.Object, e As System.EventArgs) Handles NumUpDwnHeightRowDGV.ValueChanged
        ' The box is disabled while every row is set to its value, then re-enabled. On a grid with
        ' no rows the loop does nothing.
        NumUpDwnHeightRowDGV.Enabled = False
        For i = 0 To DGV_Print.Rows.Count - 1
            DGV_Print.Rows.Item(i).Height = Convert.ToInt32(NumUpDwnHeightRowDGV.Value)
        Next i
        NumUpDwnHeightRowDGV.Enabled = True
    End Sub
    '-------------------------------------------------------------------------------------------------------


    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub RBttFontSize6_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBttFontSize6.CheckedChanged
        ' The handler runs on every change of the button's Checked state, in either direction,
        ' because Checked is not tested. It sets FontSize and reapplies the grid font with the
        ' current combo name. The handlers below follow the same pattern for 7, 8, 9, 10, 11, 12
        ' and 14.
        FontSize = 6
        DGV_Print.Font = New System.Drawing.Font(CmbBoxFontName.Text, FontSize, System.Drawing.FontStyle.Regular)
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub RBttFontSize7_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBttFontSize7.CheckedChanged
        FontSize = 7
        DGV_Print.Font = New System.Drawing.Font(CmbBoxFontName.Text, FontSize, System.Drawing.FontStyle.Regular)
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub RBttFontSize8_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBttFontSize8.CheckedChanged
        FontSize = 8
        DGV_Print.Font = New System.Drawing.Font(CmbBoxFontName.Text, FontSize, System.Drawing.FontStyle.Regular)
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub RBttFontSize9_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBttFontSize9.CheckedChanged
        FontSize = 9
        DGV_Print.Font = New System.Drawing.Font(CmbBoxFontName.Text, FontSize, System.Drawing.FontStyle.Regular)
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub RBttFontSize10_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBttFontSize10.CheckedChanged
        FontSize = 10
        DGV_Print.Font = New System.Drawing.Font(CmbBoxFontName.Text, FontSize, System.Drawing.FontStyle.Regular)
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub RBttFontSize11_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBttFontSize11.CheckedChanged
        FontSize = 11
        DGV_Print.Font = New System.Drawing.Font(CmbBoxFontName.Text, FontSize, System.Drawing.FontStyle.Regular)
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub RBttFontSize12_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBttFontSize12.CheckedChanged
        FontSize = 12
        DGV_Print.Font = New System.Drawing.Font(CmbBoxFontName.Text, FontSize, System.Drawing.FontStyle.Regular)
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub RBttFontSize14_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBttFontSize14.CheckedChanged
        FontSize = 14
        DGV_Print.Font = New System.Drawing.Font(CmbBoxFontName.Text, FontSize, System.Drawing.FontStyle.Regular)
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub BttClose_Click(sender As System.Object, e As System.EventArgs) Handles BttClose.Click
        ' Closing raises FormClosing and FormClosed, which re-enable the calling form and dispose
        ' this one.
        Me.Close()
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub BttClose_MouseEnter(sender As Object, e As System.EventArgs) Handles BttClose.MouseEnter
        ' Brings the close button's panel to the front when the mouse is over it.
        PanBttClose.BringToFront()
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub BttWinState_Click(sender As System.Object, e As System.EventArgs) Handles BttWinState.Click
        ' MinMax is kept by FormX_Print_SizeChanged, so this maximizes or restores according to
        ' how many size changes have happened.
        If Not MinMax Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Me.WindowState = FormWindowState.Normal
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub BttWinState_MouseEnter(sender As Object, e As System.EventArgs) Handles BttWinState.MouseEnter
        PanBttWinState.BringToFront()
        ' The caption switches between "| |" on hover and "//" when the mouse leaves.
        BttWinState.Text = "| |"
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub BttWinState_MouseLeave(sender As Object, e As System.EventArgs) Handles BttWinState.MouseLeave
        BttWinState.Text = "//"
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub BttFontSet_Click(sender As System.Object, e As System.EventArgs) Handles BttFontSet.Click
        ' Opens the font panel as a modal overlay by disabling the other panels, then saves the
        ' current font and row height so Esc can restore them.
        PanFontSetBack.Visible = True
        PanFontSetBack.Enabled = True
        PanPrintData.Enabled = False
        PanBttHlp.Enabled = False
        PanBttWinState.Enabled = False
        PanBttClose.Enabled = False
        ' CInt rounds the reported size to the nearest whole number, with ties going to the even
        ' number. For example 8.25 becomes 8, 6.75 becomes 7 and 9.75 becomes 10.
        FontSizeOld = CInt(DGV_Print.Font.Size)
        FontSize = CInt(DGV_Print.Font.Size)
        ' FontSize is set before the combo index is changed. Changing the index fires
        ' CmbBoxFontName_SelectedIndexChanged, which rebuilds the grid font using FontSize.
        CmbBoxFontName.Text = DGV_Print.Font.Name
        FontNameOld = DGV_Print.Font.Name

        Dim FntNdx As Integer = 999
        ' FindString returns the first item whose text starts with the name, or -1. On -1 the
        ' combo falls back to item 5, which must exist. The initial 999 is always overwritten.
        FntNdx = CmbBoxFontName.FindString(CmbBoxFontName.Text)
        If FntNdx = -1 Then
            CmbBoxFontName.SelectedIndex = 5
        Else
            CmbBoxFontName.SelectedIndex = FntNdx
        End If

        ' Checks the radio button that matches the current size. The fractional values are sizes a
        ' grid font may report: 6.75 maps to 7, 8.25 to 8, 9.75 to 10, 11.25 to 11 and 14.25 to
        ' 14. Checking a button runs its handler, which reapplies the font. A size not listed
        ' checks no button.
        If DGV_Print.Font.Size = 6 Then RBttFontSize6.Checked = True
        If DGV_Print.Font.Size = 6.75 Then RBttFontSize7.Checked = True
        If (DGV_Print.Font.Size = 8) Or (DGV_Print.Font.Size = 8.25) Then RBttFontSize8.Checked = True
        If DGV_Print.Font.Size = 9 Then RBttFontSize9.Checked = True
        If (DGV_Print.Font.Size = 10) Or (DGV_Print.Font.Size = 9.75) Then RBttFontSize10.Checked = True
        If (DGV_Print.Font.Size = 11) Or (DGV_Print.Font.Size = 11.25) Then RBttFontSize11.Checked = True
        If DGV_Print.Font.Size = 12 Then RBttFontSize12.Checked = True
        If (DGV_Print.Font.Size = 14) Or (DGV_Print.Font.Size = 14.25) Then RBttFontSize14.Checked = True

        ' The limits are set before Value. A first-row height outside 10 to 40 makes the Value
        ' assignment throw. Assigning Value also runs the ValueChanged handler, which sets every
        ' row to row 0's height.
        NumUpDwnHeightRowDGV.Minimum = 10
        NumUpDwnHeightRowDGV.Maximum = 40
        ' Reads row 0; a grid without rows keeps the height the box shows.
        If DGV_Print.Rows.Count > 0 Then NumUpDwnHeightRowDGV.Value = DGV_Print.Rows.Item(0).Height
        RowHeightOld = NumUpDwnHeightRowDGV.Value
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub BttDelCols_Click(sender As System.Object, e As System.EventArgs) Handles BttDelCols.Click
        ' Does nothing on an empty grid and refuses to remove the only remaining column.
        If DGV_Print.Rows.Count = 0 Then Exit Sub
        If DGV_Print.ColumnCount = 1 Then
            MsgBox("Осталась последняя колонка в таблице.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        ' Shows the column-removal overlay and locks the other panels until Ok or Esc.
        PanDelColBack.Visible = True
        PanDelColBack.Enabled = True
        PanPrintData.Enabled = False
        PanBttHlp.Enabled = False
        PanBttWinState.Enabled = False
        PanBttClose.Enabled = False
        ' Lists the headers in collection order, so a combo index is also the Columns index used
        ' by BttDelColsOk_Click.
        CmbBoxColsName.Items.Clear()
        For i = 0 To DGV_Print.ColumnCount - 1
            CmbBoxColsName.Items.Add(DGV_Print.Columns.Item(i).HeaderText)
        Next

    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub BttDelColsEsc_Click(sender As System.Object, e As System.EventArgs) Handles BttDelColsEsc.Click
        ' Closes the column overlay without changes; the combo keeps its items until the next
        ' BttDelCols_Click.
        PanDelColBack.Enabled = False
        PanDelColBack.Visible = False
        PanPrintData.Enabled = True
        PanBttHlp.Enabled = True
        PanBttWinState.Enabled = True
        PanBttClose.Enabled = True
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub BttDelColsOk_Click(sender As System.Object, e As System.EventArgs) Handles BttDelColsOk.Click
        ' An empty combo text means nothing was picked, and the overlay stays open.
        If CmbBoxColsName.Text = "" Then
            MsgBox("Не выбран ни один из элементов списка.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If

        PanDelColBack.Enabled = False
        PanDelColBack.Visible = False
        PanPrintData.Enabled = True
        PanBttHlp.Enabled = True
        PanBttWinState.Enabled = True
        PanBttClose.Enabled = True

        ' Removes the column and its entry in ListBoxColsIndex at the same index, so the two lists
        ' stay aligned position by position.
        DGV_Print.Columns.RemoveAt(CmdIndxSelect)
        ListBoxColsIndex.Items.RemoveAt(CmdIndxSelect)

        ' ReDim without Preserve discards FmtPrepare and shrinks it by one. The loop then refills
        ' it from ListBoxColsIndex. For example, with 5 entries and entry 2 removed, the array
        ' gets 4 slots, loaded from the 4 remaining list items in order. The list must therefore
        ' hold one entry per remaining column.
        ReDim VariablesKit.FmtPrepare(VariablesKit.FmtPrepare.Count - 2)
        For i = 0 To VariablesKit.FmtPrepare.Count - 1
            VariablesKit.FmtPrepare(i) = CType(ListBoxColsIndex.Items.Item(i), Integer)
        Next

        ' Clears the column list; BttDelCols_Click fills it again from the grid on its next use.
        CmbBoxColsName.Items.Clear()
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub BttDelRow_Click(sender As System.Object, e As System.EventArgs) Handles BttDelRow.Click
        ' Does nothing on an empty grid and always leaves at least one row.
        If DGV_Print.Rows.Count = 0 Then Exit Sub
        If DGV_Print.Rows.Count = 1 Then
            MsgBox("Осталась последняя строка в таблице.", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
            Exit Sub
        End If
        ' Makes sure a current cell exists before the selection is inspected, using row 0, column
        ' 0 when there is none.
        If DGV_Print.CurrentRow Is Nothing Then
            DGV_Print.CurrentCell = DGV_Print.Rows.Item(0).Cells.Item(0)
        End If

        '=======================================================================================
        '   %%%%% Проверяем наличие отмеченых ячеек и сохраняем их НОМЕРА в массив для удаления
        If DGV_Print.SelectedRows.Count = 0 Then
            MsgBox("Необходимо выбрать строку для удаления", MsgBoxStyle.Information, "Школьная БИБЛИОТЕКА")
        Else
            ' A single selected row is removed after one Yes/No confirmation.
            If DGV_Print.SelectedRows.Count = 1 Then
                Dim vopros As MsgBoxResult = MsgBox("Удалить выбранную строку?", _
                                                    MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
                                                    "Школьная БИБЛИОТЕКА")
                If vopros = MsgBoxResult.No Then
                    Exit Sub
                Else
                    ' Removes the selected row, which may differ from the current row.
                    DGV_Print.Rows.RemoveAt(DGV_Print.SelectedRows(0).Index)
                    Exit Sub
                End If
            Else

                ' Indexes are collected from the bottom row upward, so the array is in descending
                ' order. Removing in that order keeps the rest valid. For example, with rows 1, 3
                ' and 4 selected, the array is {4, 3, 1}; removing row 4 does not shift row 3 or
                ' row 1.
                Dim nomerVydelRows(DGV_Print.SelectedRows.Count - 1) As Integer
                Dim knt As Integer = 0
                For i = (DGV_Print.Rows.Count - 1) To 0 Step -1
                    If DGV_Print.Rows.Item(i).Selected = True Then
                        nomerVydelRows(knt) = DGV_Print.Rows.Item(i).Index
                        knt += 1
                    End If
                Next

                '=======================================================================================
                Dim vopros As MsgBoxResult = MsgBox("Будет удалено  " & knt & "  выбранных записей." & vbCrLf & "Выполнить удаление?", _
                                                    MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
                                                    "Школьная БИБЛИОТЕКА")
                If vopros = MsgBoxResult.No Then
                    Exit Sub
                Else
                    For i = 0 To nomerVydelRows.Count - 1
                        DGV_Print.Rows.RemoveAt(nomerVydelRows(i))
                    Next
                    ' After a bulk removal the current cell returns to the first row, if any row
                    ' is left.
                    If DGV_Print.Rows.Count > 0 Then
                        DGV_Print.CurrentCell = DGV_Print.Rows.Item(0).Cells.Item(0)
                    End If
                End If
            End If
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub BttPrintSet_Click(sender As System.Object, e As System.EventArgs) Handles BttPrintSet.Click
        ' Guards against missing settings objects before the page setup dialog opens.
        If PageSetupDialog1.PageSettings Is Nothing Then
            PageSetupDialog1.PageSettings = New PageSettings
        End If
        If PageSetupDialog1.PrinterSettings Is Nothing Then
            PageSetupDialog1.PrinterSettings = New PrinterSettings
        End If
        Dim result As DialogResult = PageSetupDialog1.ShowDialog()

        ' The dialog's choices are copied to PrintDocument1 only on OK. Color printing is turned
        ' on only when the selected printer supports it. Cancel leaves the earlier settings in
        ' place.
        If result = Windows.Forms.DialogResult.OK Then
            With PrintDocument1
                .PrinterSettings = PageSetupDialog1.PrinterSettings
                .DefaultPageSettings.Color = PrintDocument1.PrinterSettings.SupportsColor
                .DefaultPageSettings.Landscape = PageSetupDialog1.PageSettings.Landscape
                .DefaultPageSettings.PaperSize = PageSetupDialog1.PageSettings.PaperSize
                .DefaultPageSettings.Margins = PageSetupDialog1.PageSettings.Margins
            End With
        End If

    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub BttPrintSee_Click(sender As System.Object, e As System.EventArgs) Handles BttPrintSee.Click
        ' Rebuilds the renderer so the preview uses the current header and title text, then opens
        ' the preview at a fixed 1200 by 700 client size.
        setObjects()
        PrintPreviewDialog1.ClientSize = New System.Drawing.Size(1200, 700)
        ' Mono's preview draws each page at the paper's portrait size whatever Landscape says, so
        ' there a landscape page is given as the paper turned.
        With PrintDocument1.DefaultPageSettings
            ' Mono's preview draws each page at the paper's portrait size whatever Landscape says,
            ' so under Mono a landscape page is given as the paper turned. The change stays in
            ' DefaultPageSettings, so a later preview or print sees portrait with swapped
            ' dimensions and does not swap again.
            If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso .Landscape Then .PaperSize = New PaperSize(.PaperSize.PaperName, .PaperSize.Height, .PaperSize.Width) : .Landscape = False
        End With
        PrintPreviewDialog1.Document = PrintDocument1
        PrintPreviewDialog1.ShowDialog(Me)
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub PrintDocument1_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' Every page the preview or printer asks for is drawn by the renderer from the grid's
        ' current contents. prtDoc must already exist, which is why both preview and print call
        ' setObjects first.
        prtDoc.printDoc(PrintDocument1, _
                        DGV_Print, _
                        e)
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub BttPrintGo_Click(sender As System.Object, e As System.EventArgs) Handles BttPrintGo.Click
        ' Rebuilds the renderer, then prints only if the print dialog returns OK; the chosen
        ' printer is the one on PrintDocument1.
        setObjects()
        PrintDialog1.Document = PrintDocument1
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintDocument1.Print()
        End If
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '!!!====================================================================================================
    '   К О Н Т Р О Л Ь   В К Л Ю Ч А Т Е Л Ь  - Н Е И Н В А Р Н О Й   В К Л Ю Ч А Т Е Л Ь  !!!
    '!!!====================================================================================================
    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub BttHelp_MouseEnter(sender As Object, e As EventArgs) Handles BttHelp.MouseEnter
        ' Hovering the help button swaps the data panel for the help panel. DoEvents processes
        ' pending messages, so the swap is painted before the last two steps run.
        PanPrintData.Enabled = False                                                            '+ '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        PanPrintData.Visible = False                                                            '+ '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        PanHelp.Visible = True
        PanHelp.Enabled = True                                                                  '+ '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        Application.DoEvents()                                                                  '+ '~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
        PanOffHelp.Visible = False
        PanBttHlp.BringToFront()
    End Sub
    '-------------------------------------------------------------------------------------------------------

    '-------------------------------------------------------------------------------------------------------
    ''' <param name="sender"> Объект - инициатор события </param>
    ''' <param name="e"> Аргумент события типа ... </param>
    Private Sub BttHelp_MouseLeave(sender As Object, e As EventArgs) Handles BttHelp.MouseLeave
        ' Leaving the help button reverses the swap. The data panel is shown again and painted
        ' through DoEvents before the help panel is hidden.
        PanOffHelp.Visible = True
        PanPrintData.Enabled = True
        PanPrintData.Visible = True

        ' % В с п о м о г а т е л ь н ы й    Д Р У Г    -     Ш Т У Ч К И    \
        Application.DoEvents()

        PanHelp.Visible = False
        PanHelp.Enabled = False
    End Sub
    '-------------------------------------------------------------------------------------------------------

End Class
