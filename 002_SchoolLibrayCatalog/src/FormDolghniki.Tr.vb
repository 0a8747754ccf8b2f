Partial Public Class FormDolghniki
    'Коды учебника и ученика / преподавателя, погашающих долг (BttDolgClear)
    Friend TrUchbnId, TrUchnkId, TrPrepdId As Integer
End Class
