''' <summary>
''' Pauses before handing over to the update form. Load processes pending window messages, blocks
''' the UI thread for five seconds, and calls VersionUpdatMod with LclVersUpd and DateUpdUpd. It
''' then turns six dotted version strings into shared integers by deleting the dots, so "1.2.3"
''' becomes 123, while any other non-digit makes Convert.ToInt32 throw. Because Shown fires only
''' after Load completes, those integers are set before FormUpdate is shown owned by FormGeneral and
''' brought to the front, after which this form closes itself.
''' </summary>
Public Class FormUpdateRestart
    '--------------------------------------------------------------------------------------------------------------------------
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Application.DoEvents()
        System.Threading.Thread.Sleep(5000)
        Application.DoEvents()
        '--- Получение номеров версий _______________________________________________________________________________________
        VersionUpdatMod(LclVersUpd, DateUpdUpd)
        '--- Получение номера текущей версии ... ---
        intLclVersSlc = Convert.ToInt32(Replace(LclVersSlc, ".", ""))
        '--- Получение номера новой версии ... ---
        intNewVersSlc = Convert.ToInt32(Replace(NewVersSlc, ".", ""))
        '--- Получение номера текущей версии FPU ... ---
        intLclVersFPU = Convert.ToInt32(Replace(LclVersFPU, ".", ""))
        '--- Получение номера новой версии FPU ... ---
        intNewVersFPU = Convert.ToInt32(Replace(NewVersFPU, ".", ""))
        '--- Получение номера текущей версии UPD ... ---
        intLclVersUPD = Convert.ToInt32(Replace(LclVersUpd, ".", ""))
        '--- Получение номера новой версии UPD ... ---
        intNewVersUPD = Convert.ToInt32(Replace(NewVersUpd, ".", ""))
        Application.DoEvents()
        '---
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------
    '--------------------------------------------------------------------------------------------------------------------------
    Private Sub FormUpdateRestart_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        '--- Загрузка формы FormUpdate
        FormUpdate.Show(FormGeneral)
        FormUpdate.Activate()
        Me.Close()
    End Sub

End Class
