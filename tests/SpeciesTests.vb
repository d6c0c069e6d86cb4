Imports foodweb_intraguild

Public Class SpeciesTests

    <Fact>
    Public Sub AddAndOkPutSpeciesIntoProjectAndWeb()
        BuildWeb()
        Assert.Equal(2, Species.ds.preytop.Rows.Count)
        Assert.Equal("vole", Species.ds.predator(1).PredName)
        Assert.Equal(60.0F, Species.ds.predator(1).PredAbundance)
        Assert.Equal(2, Species.ds.predator(1).PredHach)
        Assert.Equal(Color.Blue.ToArgb, Species.ds.preylow(0).PreyLowColor)
        Assert.Equal(New Double() {40, 60}, Web.PredAbundance)
        Assert.Equal(60.0, Web.links_pred_preyLow(0, 0))
        Assert.True(Web.men_interactions.Enabled)
    End Sub

End Class
