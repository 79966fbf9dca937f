' Stand-in for the WPF Toolkit (WPFToolkit.dll) DataGrid and its columns: WPF 4 carries the same
' controls, so each class here is WPF 4's own under the toolkit's namespace.

Public Class DataGrid
    Inherits System.Windows.Controls.DataGrid
End Class

Public Class DataGridTextColumn
    Inherits System.Windows.Controls.DataGridTextColumn
End Class

Public Class DataGridTemplateColumn
    Inherits System.Windows.Controls.DataGridTemplateColumn
End Class

Public Class DataGridCheckBoxColumn
    Inherits System.Windows.Controls.DataGridCheckBoxColumn
End Class
