''' <summary>
''' Base of the panels that the main window shows for the selected node: load_data when shown,
''' save_data and clean_up before another replaces it and before the project is saved.
''' </summary>
Public Class ipanel
    Inherits System.Windows.Forms.UserControl

    Public Overridable Sub load_data()
    End Sub

    Public Overridable Sub save_data()
    End Sub

    Public Overridable Sub clean_up()
    End Sub
End Class
