<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class MenuTests
    <Fact>
    Public Sub StartShowsTheMenuWithItsJobsOffUntilAFileIsChosen()
        Dim shown As Boolean
        Dim ui As New Ui()
        ui.On(Of frmMenu)(
            Sub(m)
                Assert.Equal("只管解答", m.Text)
                Assert.False(m.btnExecute.Enabled)
                Assert.False(m.btnEdit.Enabled)
                shown = True
            End Sub).Quit().Run(AddressOf Main.Main)
        Assert.True(shown)
    End Sub
End Class
