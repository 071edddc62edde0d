''' <summary>
''' Handles its base class's Load event with an empty handler, so loading adds no behavior.
''' </summary>
Public Class data

    Private Sub data_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
