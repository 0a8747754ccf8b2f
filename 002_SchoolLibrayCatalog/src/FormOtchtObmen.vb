<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormOtchtObmen
    Inherits System.Windows.Forms.Form

#Region " OTCHET Constant "

    Dim vParallelSelectedFObmen As Integer                    'выбранная ПАРАЛЛЕЛЬ классов по кнопке порядковый номер от 01 пп в массиве ParallelUchKlv(n)
    ''' <summary>
    ''' An upper bound of 13 gives 14 elements, indices 0 to 13. All four arrays declared with (13)
    ''' have that length, so one loop bound fits all of them.
    ''' </summary>
    Dim ParallelUchKlv(13) As Integer                         'список порядковых номеров классов в каталоге
    Dim KlassInParallel(13) As Integer                        'массив Список количества учеников в классах во всех параллелях
    Dim ExelFlPthSelected As String                           'путь к эксель файлу выбранный
    Dim ExelFlPthSaved As String                              'путь к эксель файлу сохраненный

    ''' <summary>
    ''' The bounds are inclusive upper indices, so this holds 2001 rows (0 to 2000) by 6 columns (0
    ''' to 5). A row index above 2000 throws IndexOutOfRangeException instead of growing the array.
    ''' ReDim Preserve can only resize the last dimension, so it cannot add rows.
    ''' </summary>
    Dim StringExcelInfoObm(2000, 5) As String                 'присваиваем максимальный размер мaссива, после отладки можно ужать
    ''' <summary>
    ''' This starts at 0 for each new form instance. If it is used as the row index of
    ''' StringExcelInfoObm, it must stay at or below 2000.
    ''' </summary>
    Dim StringExcelIndexObm As Integer                        'счетчик внутри массива берется для добавления строки
    ''' <summary>
    ''' This has the same upper bound, 2000, as the rows of StringExcelInfoObm, so one row number
    ''' can address both arrays. Changing the size of one without the other breaks that pairing.
    ''' </summary>
    Dim IndexRowsPool5Obm(2000) As Integer                    'массив содержащий индексы в пуле каталога соответсвующие строкам массива строк экселя по выделенной параллели
    ''' <summary>
    ''' Every element starts False, so no block counts as selected until code sets it.
    ''' </summary>
    Dim ParallelSelectedBlockObmen(13) As Boolean             'массив отмеченных блоков по параллели Помечаем элементы истиной что выбираем, удаляем с конца списка
#End Region
#Region " vars "
    ''' <summary>
    ''' These String fields start as Nothing, not as an empty string. VB's &amp; and = operators
    ''' treat Nothing as empty, but calling a member such as Length or Trim on it throws
    ''' NullReferenceException.
    ''' </summary>
    Dim WhereStrReq As String
    ''' <summary>
    ''' This is Nothing until a table is assigned, so reading Rows or Columns before that throws.
    ''' </summary>
    Dim DT98 As DataTable
    Dim AutoCreateFill As Boolean
    Dim RowGridSelect As Integer
    Dim UchNotGranted As Boolean
    Dim RealTimeGod As Integer
    Dim Uchet12Only As Boolean
    Dim Select12Kls As Boolean
    Dim vPhoneSecretar As String
    Dim vEmailOU As String
    Dim vBossFIO As String
    Dim vBiblioZavFIO As String
    Dim vBiblioZavEmail As String
    Dim vBiblioZavPhone As String

    'Добавочные переменные для работыы Заказа в обмене
    Dim DTcomboResult As DataTable              'ПРАВИЛЬНЫЙ Результирующая таблица, где сумируем значения из разных сплавов и сравниваем. REAL
    ''' <summary>
    ''' DataTable is a reference type. Assigning DTcomboResult here makes both fields point to the
    ''' same table. Only DataTable.Copy gives a backup that later edits to the main table leave
    ''' unchanged.
    ''' </summary>
    Dim DTcomboResultCopy As DataTable          'Резервная копия правильной таблицы
    Dim UntilBlock01 As Boolean                 'ТЕХ До выполнения - случай более 2-х страниц заказа.
    Dim UntilBlock02 As Boolean                 'ТЕХ До выполненяю - сравниваем две таблицы при удачи DTCompare Result или копии, или в обратную сторону, или при провале - вкладку номер
    ''' <summary>
    ''' These are declared Friend As Object, so other code in this assembly can read and set them.
    ''' They can hold Nothing, DBNull.Value or any boxed key value, and they start as Nothing.
    ''' </summary>
    Friend OrdIzbytokId As Object
    Friend OrdOwnerCardId As Object
    Dim DtCompare As DataTable                  'ТЕХ Таблица для сравнения
    Dim MinMax As Boolean
    ''' <summary>
    ''' This is the only field here with an explicit initializer. The other fields start at their
    ''' type defaults: False, 0 or Nothing.
    ''' </summary>
    Dim RefreshDGV20 As Boolean = False     'ТЕХ Обновляеть ли в таблице sql20 записи загруженные из базы данных или из локального избытка
#End Region

    ''' <summary>
    ''' InitializeComponent creates and places every control declared below. Each of those fields is
    ''' Nothing until this call, so any code that touches a control must run after it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes MyBase.Dispose run even if disposing the components throws, so the
        ' window handle and child controls are still released.
        Try
            ' components is Nothing when the designer placed no component that needs it. disposing
            ' is False on the finalizer path, where other managed objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanPrBarShadow As System.Windows.Forms.Panel
    Friend WithEvents BttUchOrdering As System.Windows.Forms.Button
    Friend WithEvents BttSrvReading As System.Windows.Forms.Button
    Friend WithEvents DGVsql20 As System.Windows.Forms.DataGridView
    Friend WithEvents PanProgressBar2 As System.Windows.Forms.Panel
    Friend WithEvents ProgBarRead As System.Windows.Forms.ProgressBar
    Friend WithEvents LblActionsInfo2 As System.Windows.Forms.Label
    Friend WithEvents PanProgressBar2Shadow As System.Windows.Forms.Panel
    Friend WithEvents PanOwner As System.Windows.Forms.Panel
    Friend WithEvents RBttOwnerMeHide As System.Windows.Forms.RadioButton
    Friend WithEvents RBttUchOwnerAll As System.Windows.Forms.RadioButton
    Friend WithEvents LblOwnerHeader As System.Windows.Forms.Label
    Friend WithEvents LblInfoGo01 As System.Windows.Forms.Label
    Friend WithEvents BttImportLocalMode As System.Windows.Forms.Button
    Friend WithEvents BttExportHandMode As System.Windows.Forms.Button
    Friend WithEvents PanBackGround As System.Windows.Forms.Panel
    Friend WithEvents PanBttWinState As System.Windows.Forms.Panel
    Friend WithEvents BttWinState As System.Windows.Forms.Button
    Friend WithEvents PanBttClose As System.Windows.Forms.Panel
    Friend WithEvents BttClose As System.Windows.Forms.Button
    Friend WithEvents LblNoteHeader As System.Windows.Forms.Label
    Friend WithEvents LblNoteText As System.Windows.Forms.Label
    Friend WithEvents PanOrdrKlvoSelect As System.Windows.Forms.Panel
    Friend WithEvents PanOrdrBackGround As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents BttOrdrClose As System.Windows.Forms.Button
    Friend WithEvents LblPanOrdrKlvName As System.Windows.Forms.Label
    Friend WithEvents LblOrdrKlvoHdr As System.Windows.Forms.Label
    Friend WithEvents NumUpDownOrdrKolvo As System.Windows.Forms.NumericUpDown
    Friend WithEvents BttKolvoAccept As System.Windows.Forms.Button
    Friend WithEvents BttCloseOrdrSrv As System.Windows.Forms.Button
    Friend WithEvents BttClosePublic As System.Windows.Forms.Button
    Friend WithEvents BttKolvoESC As System.Windows.Forms.Button
    Friend WithEvents PanBttPrint As System.Windows.Forms.Panel
    Friend WithEvents BttPrint As System.Windows.Forms.Button
End Class
