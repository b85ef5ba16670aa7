''' <summary>
''' Window of running QSO totals per year, in DataGridView1 and Chart1.
''' </summary>
Public Class Form7

End Class
