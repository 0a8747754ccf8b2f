' Reacts to the choice of how many 12th-grade classes take part, from two to five, by keeping the
' form's per-class input rows in step with that number. Each of the four CheckedChanged handlers
' records the chosen count in the shared Class12 field, enables the label and combo-box row of
' every class up to that count and disables the rows above it. Rows that get disabled also have
' their pupil-count and teacher combo boxes emptied, so a later, larger choice reopens them blank.
' Every handler also turns off BttListLoad whenever its radio button changes.
Partial Public Class FormNewYear
    Inherits System.Windows.Forms.Form

    'Подготовка формы к передаче 12_ых классов: выбор количества
    '12 классов
    Private Sub RBtt12s02_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt12s02.CheckedChanged
        ' Runs before the Checked test, so it happens on both events a switch raises, the one for
        ' the button losing its check and the one for the button gaining it; any change of the
        ' count leaves the load button off.
        BttListLoad.Enabled = False
        ' The unchecking event stops here, so only the newly checked button rewrites Class12 and
        ' the rows, and the result does not depend on the order in which the two events arrive.
        If RBtt12s02.Checked = True Then
            'Устанавливаем число 12_ых классов
            Class12 = 2

            'Открываем компоненты для ввода информации о 1_м и 2_м 12_ых классах
            LblKlassNum12s01.Enabled = True
            ' Each row is four labels plus the pupil-count and teacher combo boxes; the labels are
            ' switched together with their boxes so a closed row looks greyed out as a whole.
            LblLiter12s01.Enabled = True
            LblUchnKlv12s01.Enabled = True
            CmBxUchnKlv12s01.Enabled = True
            LblPrepod12s01.Enabled = True
            CmBxPrepod12s01.Enabled = True

            ' Rows 1 and 2 are enabled by all four handlers, so at least two rows are open once
            ' any of these buttons is checked.
            LblKlassNum12s02.Enabled = True
            LblLiter12s02.Enabled = True
            LblUchnKlv12s02.Enabled = True
            CmBxUchnKlv12s02.Enabled = True
            LblPrepod12s02.Enabled = True
            CmBxPrepod12s02.Enabled = True

            'Закрываем компоненты для ввода информации о 3_м, 4_м и 5_м 12_ых классах
            LblKlassNum12s03.Enabled = False
            LblLiter12s03.Enabled = False
            LblUchnKlv12s03.Enabled = False
            CmBxUchnKlv12s03.Enabled = False
            LblPrepod12s03.Enabled = False
            CmBxPrepod12s03.Enabled = False

            LblKlassNum12s04.Enabled = False
            LblLiter12s04.Enabled = False
            LblUchnKlv12s04.Enabled = False
            CmBxUchnKlv12s04.Enabled = False
            LblPrepod12s04.Enabled = False
            CmBxPrepod12s04.Enabled = False

            LblKlassNum12s05.Enabled = False
            LblLiter12s05.Enabled = False
            LblUchnKlv12s05.Enabled = False
            CmBxUchnKlv12s05.Enabled = False
            LblPrepod12s05.Enabled = False
            CmBxPrepod12s05.Enabled = False

            ' Clearing leaves a disabled row holding no value; for example, going from five
            ' classes to two empties rows 3, 4 and 5, and choosing five again shows them blank.
            CmBxUchnKlv12s03.Text = ""
            CmBxUchnKlv12s04.Text = ""
            CmBxUchnKlv12s05.Text = ""
            ' The string "-1" is converted implicitly to the Integer -1, which leaves the combo
            ' box with no selected item; with Text also reset, neither typed text nor a picked
            ' item stays behind.
            CmBxUchnKlv12s03.SelectedIndex = "-1"
            CmBxUchnKlv12s04.SelectedIndex = "-1"
            CmBxUchnKlv12s05.SelectedIndex = "-1"

            ' The teacher boxes of the closed rows are emptied the same way as the pupil-count
            ' boxes.
            CmBxPrepod12s03.Text = ""
            CmBxPrepod12s04.Text = ""
            CmBxPrepod12s05.Text = ""
            CmBxPrepod12s03.SelectedIndex = "-1"
            CmBxPrepod12s04.SelectedIndex = "-1"
            CmBxPrepod12s05.SelectedIndex = "-1"
        End If
    End Sub

    Private Sub RBtt12s03_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt12s03.CheckedChanged
        ' Same pattern as the handler for two classes, with the boundary between open and closed
        ' rows moved up by one.
        BttListLoad.Enabled = False
        If RBtt12s03.Checked = True Then
            'Устанавливаем число 12_ых классов
            Class12 = 3

            'Открываем компоненты для ввода информации о 1_м, 2_м и 3_м 12_ых классах
            LblKlassNum12s01.Enabled = True
            LblLiter12s01.Enabled = True
            LblUchnKlv12s01.Enabled = True
            CmBxUchnKlv12s01.Enabled = True
            LblPrepod12s01.Enabled = True
            CmBxPrepod12s01.Enabled = True

            LblKlassNum12s02.Enabled = True
            LblLiter12s02.Enabled = True
            LblUchnKlv12s02.Enabled = True
            CmBxUchnKlv12s02.Enabled = True
            LblPrepod12s02.Enabled = True
            CmBxPrepod12s02.Enabled = True

            ' Row 3 is opened without being cleared, so values entered while it was already open
            ' survive moves between three, four and five classes.
            LblKlassNum12s03.Enabled = True
            LblLiter12s03.Enabled = True
            LblUchnKlv12s03.Enabled = True
            CmBxUchnKlv12s03.Enabled = True
            LblPrepod12s03.Enabled = True
            CmBxPrepod12s03.Enabled = True

            'Закрываем компоненты для ввода информации о 4_м и 5_м 12_ых классах
            LblKlassNum12s04.Enabled = False
            LblLiter12s04.Enabled = False
            LblUchnKlv12s04.Enabled = False
            CmBxUchnKlv12s04.Enabled = False
            LblPrepod12s04.Enabled = False
            CmBxPrepod12s04.Enabled = False

            LblKlassNum12s05.Enabled = False
            LblLiter12s05.Enabled = False
            LblUchnKlv12s05.Enabled = False
            CmBxUchnKlv12s05.Enabled = False
            LblPrepod12s05.Enabled = False
            CmBxPrepod12s05.Enabled = False

            ' Only rows 4 and 5 are cleared; rows 1 to 3 keep what the user already chose.
            CmBxUchnKlv12s04.Text = ""
            CmBxUchnKlv12s05.Text = ""
            CmBxUchnKlv12s04.SelectedIndex = "-1"
            CmBxUchnKlv12s05.SelectedIndex = "-1"

            CmBxPrepod12s04.Text = ""
            CmBxPrepod12s05.Text = ""
            CmBxPrepod12s04.SelectedIndex = "-1"
            CmBxPrepod12s05.SelectedIndex = "-1"
        End If
    End Sub

    Private Sub RBtt12s04_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt12s04.CheckedChanged
        ' As in the other handlers, the load button is disabled on both the unchecking and the
        ' checking event.
        BttListLoad.Enabled = False
        If RBtt12s04.Checked = True Then
            'Устанавливаем число 12_ых классов
            Class12 = 4

            'Открываем компоненты для ввода информации о 1_м, 2_м, 3_м и 4_м 12_ых классах
            LblKlassNum12s01.Enabled = True
            LblLiter12s01.Enabled = True
            LblUchnKlv12s01.Enabled = True
            CmBxUchnKlv12s01.Enabled = True
            LblPrepod12s01.Enabled = True
            CmBxPrepod12s01.Enabled = True

            LblKlassNum12s02.Enabled = True
            LblLiter12s02.Enabled = True
            LblUchnKlv12s02.Enabled = True
            CmBxUchnKlv12s02.Enabled = True
            LblPrepod12s02.Enabled = True
            CmBxPrepod12s02.Enabled = True

            LblKlassNum12s03.Enabled = True
            LblLiter12s03.Enabled = True
            LblUchnKlv12s03.Enabled = True
            CmBxUchnKlv12s03.Enabled = True
            LblPrepod12s03.Enabled = True
            CmBxPrepod12s03.Enabled = True

            ' With four classes, only row 5 stays closed.
            LblKlassNum12s04.Enabled = True
            LblLiter12s04.Enabled = True
            LblUchnKlv12s04.Enabled = True
            CmBxUchnKlv12s04.Enabled = True
            LblPrepod12s04.Enabled = True
            CmBxPrepod12s04.Enabled = True

            'Закрываем компоненты для ввода информации о 5_м 12_ом классe
            LblKlassNum12s05.Enabled = False
            LblLiter12s05.Enabled = False
            LblUchnKlv12s05.Enabled = False
            CmBxUchnKlv12s05.Enabled = False
            LblPrepod12s05.Enabled = False
            CmBxPrepod12s05.Enabled = False

            ' Example: switching from five to four discards whatever was chosen for the fifth
            ' class and leaves rows 1 to 4 as they were.
            CmBxUchnKlv12s05.Text = ""
            CmBxUchnKlv12s05.SelectedIndex = "-1"

            CmBxPrepod12s05.Text = ""
            CmBxPrepod12s05.SelectedIndex = "-1"
        End If
    End Sub

    Private Sub RBtt12s05_CheckedChanged(sender As Object, e As EventArgs) Handles RBtt12s05.CheckedChanged
        ' Same unconditional disable as in the other handlers, done before checking which way the
        ' button changed.
        BttListLoad.Enabled = False
        If RBtt12s05.Checked = True Then
            'Устанавливаем число 12_ых классов
            Class12 = 5

            'Открываем компоненты для ввода информации о 1_м, 2_м, 3_м, 4_м и 5_м 12_ых классах
            LblKlassNum12s01.Enabled = True
            LblLiter12s01.Enabled = True
            LblUchnKlv12s01.Enabled = True
            CmBxUchnKlv12s01.Enabled = True
            LblPrepod12s01.Enabled = True
            CmBxPrepod12s01.Enabled = True

            LblKlassNum12s02.Enabled = True
            LblLiter12s02.Enabled = True
            LblUchnKlv12s02.Enabled = True
            CmBxUchnKlv12s02.Enabled = True
            LblPrepod12s02.Enabled = True
            CmBxPrepod12s02.Enabled = True

            LblKlassNum12s03.Enabled = True
            LblLiter12s03.Enabled = True
            LblUchnKlv12s03.Enabled = True
            CmBxUchnKlv12s03.Enabled = True
            LblPrepod12s03.Enabled = True
            CmBxPrepod12s03.Enabled = True

            LblKlassNum12s04.Enabled = True
            LblLiter12s04.Enabled = True
            LblUchnKlv12s04.Enabled = True
            CmBxUchnKlv12s04.Enabled = True
            LblPrepod12s04.Enabled = True
            CmBxPrepod12s04.Enabled = True

            ' This handler opens all five rows and has nothing to close or clear, since five is
            ' the largest count these buttons offer.
            LblKlassNum12s05.Enabled = True
            LblLiter12s05.Enabled = True
            LblUchnKlv12s05.Enabled = True
            CmBxUchnKlv12s05.Enabled = True
            LblPrepod12s05.Enabled = True
            CmBxPrepod12s05.Enabled = True
        End If
    End Sub
End Class
