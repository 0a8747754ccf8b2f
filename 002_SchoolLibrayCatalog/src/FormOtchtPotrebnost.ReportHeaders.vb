' Fills the header rows of two in-memory report tables: textbook need by grade parallel, and
' textbook need by subject. Each table is a two-dimensional string array addressed as (row,
' column), with a row counter and a per-row integer array that is set to 1 on most header rows.
' Every caption row except the title reads form state: the school name label, the director and
' library-head contact variables as they stand at call time, and the ChkBoxItog checkbox, which
' chooses the subject table's column layout.
Imports MySql.Data.MySqlClient
Imports unvell.ReoGrid
Imports unvell.ReoGrid.CellTypes
Imports System.Drawing.Printing

Partial Class FormOtchtPotrebnost
    Inherits System.Windows.Forms.Form

    Sub ProcPotrebView()

        'Для отчёта Таблица 9 Потребность в учебниках (по параллелям):
        '==================================================================================================
        StrExlIdParll = 0
        StrExlInfoParll(StrExlIdParll, 0) = "ОБЩАЯ ПОТРЕБНОСТЬ (ПО ПАРАЛЛЕЛЯМ)"
        IdRowPool9Parll(StrExlIdParll) = 1

        StrExlIdParll = 2
        ' The label text is compared against its exact placeholder wording, so a different
        ' placeholder would pass through as the school name.
        If LblHdrShortNameOU.Text = "Наименование ОУ не указано в настройках" Then
            StrExlInfoParll(StrExlIdParll, 0) = "НАИМЕНОВАНИЕ ОУ НЕ УКАЗАНО. ВОСПОЛЬЗУЙТЕСЬ НАСТРОЙКАМИ ПРОГРАММЫ ДЛЯ УКАЗАНИЯ ДАННЫХ О ВАШЕМ ОУ"
        Else
            StrExlInfoParll(StrExlIdParll, 0) = LblHdrShortNameOU.Text
        End If
        IdRowPool9Parll(StrExlIdParll) = 1

        StrExlIdParll = 3
        ' The parts are joined with +, with fixed runs of spaces between them, so all three
        ' contact fields share cell 0 of one row.
        StrExlInfoParll(StrExlIdParll, 0) = "Директор: " + vBossFIO + "            " + "Телефон приёмной: " + vPhoneSecretar + "        " + "e-mail: " + vEmailOU
        IdRowPool9Parll(StrExlIdParll) = 1

        StrExlIdParll = 4
        StrExlInfoParll(StrExlIdParll, 0) = "Зав.библиотеки: " + vBiblioZavFIO + "        " + "Телефон: " + vBiblioZavPhone + "        " + "e-mail: " + vBiblioZavEmail
        IdRowPool9Parll(StrExlIdParll) = 1

        ' Row 6 carries ten column captions, indices 0 to 9. Its flag is not set; the flag is set
        ' on row 7 instead.
        StrExlIdParll = 6
        StrExlInfoParll(StrExlIdParll, 0) = "Параллель"
        StrExlInfoParll(StrExlIdParll, 1) = "Кол-во учащихся на параллели"
        StrExlInfoParll(StrExlIdParll, 2) = "Предмет"
        StrExlInfoParll(StrExlIdParll, 3) = "Автор / авторский коллектив"
        StrExlInfoParll(StrExlIdParll, 4) = "Кол-во учебных предметов"
        StrExlInfoParll(StrExlIdParll, 5) = "Кол-во учебников, имеющихся в библиотеке"
        StrExlInfoParll(StrExlIdParll, 6) = "Необходимое кол-во экземпляров"
        StrExlInfoParll(StrExlIdParll, 7) = "Недостающее кол-во экземпляров"
        StrExlInfoParll(StrExlIdParll, 8) = "Кол-во учебников, нуждающихся в обновлении"
        StrExlInfoParll(StrExlIdParll, 9) = "Потребность"
        StrExlIdParll = 7
        IdRowPool9Parll(StrExlIdParll) = 1

        ' Leaves the counter at 8, the first row after the header block.
        StrExlIdParll = 8

        'Для отчёта Таблица 17 Потребность в учебниках (по предметам):
        '==================================================================================================
        StrExlIdPrdmt = 0
        StrExlInfoPrdmt(StrExlIdPrdmt, 0) = "ОБЩАЯ ПОТРЕБНОСТЬ (ПО ПРЕДМЕТАМ)"
        IdRowPool17Prdmt(StrExlIdPrdmt) = 1

        ' In this table, row 1 is explicitly flagged 0, while row 2 (the school name) gets no flag
        ' assignment.
        StrExlIdPrdmt = 1
        IdRowPool17Prdmt(StrExlIdPrdmt) = 0

        StrExlIdPrdmt = 2
        If LblHdrShortNameOU.Text = "Наименование ОУ не указано в настройках" Then
            StrExlInfoPrdmt(StrExlIdPrdmt, 0) = "НАИМЕНОВАНИЕ ОУ НЕ УКАЗАНО. ВОСПОЛЬЗУЙТЕСЬ НАСТРОЙКАМИ ПРОГРАММЫ ДЛЯ УКАЗАНИЯ ДАННЫХ О ВАШЕМ ОУ"
        Else
            StrExlInfoPrdmt(StrExlIdPrdmt, 0) = LblHdrShortNameOU.Text
        End If

        StrExlIdPrdmt = 3
        StrExlInfoPrdmt(StrExlIdPrdmt, 0) = "Директор: " + vBossFIO + "            " + "Телефон приёмной: " + vPhoneSecretar + "        " + "e-mail: " + vEmailOU
        IdRowPool17Prdmt(StrExlIdPrdmt) = 1

        StrExlIdPrdmt = 4
        StrExlInfoPrdmt(StrExlIdPrdmt, 0) = "Зав.библиотеки: " + vBiblioZavFIO + "        " + "Телефон: " + vBiblioZavPhone + "        " + "e-mail: " + vBiblioZavEmail
        IdRowPool17Prdmt(StrExlIdPrdmt) = 1

        ' Row 5 is flagged 1 but given no text.
        StrExlIdPrdmt = 5
        IdRowPool17Prdmt(StrExlIdPrdmt) = 1

        StrExlIdPrdmt = 6
        ' Unchecked gives 14 captions (0 to 13), one per grade from 0 to 12. Checked gives 18
        ' captions (0 to 17), inserting subtotals after grades 4, 9 and 12, plus a grand total at
        ' 17. For example, "5 кл." sits at column 6 when unchecked but at column 7 when checked.
        If ChkBoxItog.Checked = False Then
            StrExlInfoPrdmt(StrExlIdPrdmt, 0) = "Предмет"
            StrExlInfoPrdmt(StrExlIdPrdmt, 1) = "0 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 2) = "1 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 3) = "2 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 4) = "3 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 5) = "4 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 6) = "5 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 7) = "6 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 8) = "7 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 9) = "8 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 10) = "9 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 11) = "10 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 12) = "11 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 13) = "12 кл."
        ElseIf ChkBoxItog.Checked = True Then
            StrExlInfoPrdmt(StrExlIdPrdmt, 0) = "Предмет"
            StrExlInfoPrdmt(StrExlIdPrdmt, 1) = "0 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 2) = "1 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 3) = "2 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 4) = "3 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 5) = "4 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 6) = "Ит. 0-4"
            StrExlInfoPrdmt(StrExlIdPrdmt, 7) = "5 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 8) = "6 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 9) = "7 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 10) = "8 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 11) = "9 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 12) = "Ит. 5-9"
            StrExlInfoPrdmt(StrExlIdPrdmt, 13) = "10 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 14) = "11 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 15) = "12 кл."
            StrExlInfoPrdmt(StrExlIdPrdmt, 16) = "Ит. 10-12"
            StrExlInfoPrdmt(StrExlIdPrdmt, 17) = "ИТОГО"
        End If

        ' Leaves the counter at 7, the row after the captions.
        StrExlIdPrdmt = 7

    End Sub

End Class
