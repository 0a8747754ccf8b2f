<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormDolghniki
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every WithEvents control field below stays Nothing until InitializeComponent assigns it, so
    ''' no code in this constructor may touch a control before that call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Form release its window handle and child controls even
        ' if disposing the component container throws, so a failing component never leaves the
        ' form half disposed.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' may already be finalized, so the component container is touched only on an explicit
            ' Dispose.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Dim at class level makes these fields Private, yet every partial part of this class can see
    ''' them. Each table stays Nothing until it is assigned, so code that reads one before loading
    ''' it gets a NullReferenceException.
    ''' </summary>
    Dim DT_Klass, DT_AbnPrpd, DT_AbnUchn, DT_KlsPrnt, DT_PrpPrnt, DT_UchPrnt As DataTable

    ''' <summary>
    ''' These strings start as Nothing, not as an empty string, until something assigns them.
    ''' </summary>
    Dim PromDolgKlass, PromDolgUchn, PromDolgPrpd As String

    ''' <summary>
    ''' These selections start at 0, so a stored 0 cannot be told apart from one that was never set.
    ''' </summary>
    Dim KlassSelected, UchnKlssSelect, PrpdKlssSelect As Integer
    Dim UchbnTitle, UchbnAvtor, UchbnKlass, UchbnIzdat, PrepodFio As String
    ''' <summary>
    ''' All six counts start at 0 and keep their last values between uses, because they live on the
    ''' form rather than inside one method.
    ''' </summary>
    Dim UchebnID, Izdan, klassKolvo, SkladKolvo, Granted, AllUchbnkKolvo As Integer

    'Перетаскивание формы
    ''' <summary>
    ''' Переменная содержащая в себе значение того что форма сейчас развернута на полный экран или находится в обычном режиме длдя перетаскивания 
    ''' </summary>
    ''' <value>Boolean</value>
    Dim MinMax As Boolean
End Class
