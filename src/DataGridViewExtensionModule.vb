Module DataGridViewExtensionModule
    ''' <summary>
    ''' DataGridView keeps DoubleBuffered protected, so it is set here by reflection:
    ''' WornDataGridView.DoubleBuffered(True).
    ''' </summary>
    <System.Runtime.CompilerServices.Extension()>
    Public Sub DoubleBuffered(grid As DataGridView, setting As Boolean)
        GetType(DataGridView).GetProperty("DoubleBuffered", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(grid, setting, Nothing)
    End Sub
End Module
