''' <summary>
''' The craft's shot stream. Its shots live in FlyerShot1 (Module1), which InitFlyer clears, and
''' SetFlyerShot1 and MoveFlyerShot1 fire and move them, so Init has nothing left to reset.
''' </summary>
Public Class JikiShot

    Public Sub Init()
    End Sub

End Class
