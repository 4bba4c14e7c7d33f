''' <summary>
''' FILE > DOT E: the plain dialog of Dialog2 under its own title, with the OK button that closes
''' it.
''' </summary>
Friend Class Dialog3
    Inherits Dialog2

    Public Sub New()
        MyBase.New()
        Me.Text = "DOT E"
    End Sub

End Class
