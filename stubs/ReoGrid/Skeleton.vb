Namespace unvell.ReoGrid
    Public Class ReoGridControl
        Inherits Control
        Public Event WorksheetInserted As EventHandler(Of Events.WorksheetInsertedEventArgs)
    End Class
    Public Class Worksheet
    End Class
End Namespace
Namespace unvell.ReoGrid.Events
    Public Class WorksheetInsertedEventArgs
        Inherits EventArgs
    End Class
End Namespace
