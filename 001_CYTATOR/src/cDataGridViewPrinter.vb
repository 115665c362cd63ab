''' <summary>
''' Prints a DataGridView on a PrintDocument. AnaSayfa keeps a field of this type.
''' </summary>
Public Class cDataGridViewPrinter
End Class
