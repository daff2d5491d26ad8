''' <summary>The main window asks the service for the newest version a few seconds after it opens.</summary>
Public Class VersioneTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh database per test, deleted in Dispose after any update alert has been closed.
    ''' </summary>
    Private ReadOnly _db As New TestDatabase

    Private Shared Function Controlla(versione As String) As Boolean
        ' Each call starts its own server whose data carry the given version number; that server's
        ' constructor points the settings at it.
        Using server As New ServerFixture(Sub(dati) dati.Element("Versione").Element("Numero").Value = versione), form As New MainForm20
            Impostazioni.AutoUpdate = False
            form.Show()
            ' Waits, for at most 20 seconds, until the update timer has stopped and the version
            ' worker is idle.
            Attendi(Function() Not form.timerUpdate.Enabled AndAlso Not form.bwVersione.IsBusy, 20)
            Return form.bbiUpdate.Visibility = DevExpress.XtraBars.BarItemVisibility.Always AndAlso
                Application.OpenForms.Cast(Of Form).Any(Function(f) f.Text = "Aggiornamento")
        End Using
    End Function

    <Fact>
    Public Sub ANewerVersion_RaisesTheAlertAndShowsTheUpdateButton_TheSameVersionDoesNot()
        Assert.True(Controlla("9.9.9.9"))
        Assert.False(Controlla(GetType(MainForm20).Assembly.GetName.Version.ToString))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' ToList takes a copy first, since closing forms changes OpenForms during the loop.
        For Each alert In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Text = "Aggiornamento").ToList
            alert.Close()
        Next
        _db.Dispose()
    End Sub
End Class
