''' <summary>
''' Checks that catalog JSON stored on Module1 deserializes into an indexable series array.
''' </summary>
Public Class Module1Tests

    <Fact>
    Public Sub CatalogJsonBecomesSeries()
        Module1.catalogJSON = "{""series"":[{""name"":""First"",""count"":3},{""name"":""Second"",""count"":12}]}"
        Dim catalog = Module1.jsonCatalog.DeserializeObject(Module1.catalogJSON)
        Assert.Equal(2, catalog("series").Length)
        ' Index 1 must be the second entry, so order from the JSON is kept.
        Assert.Equal("Second", catalog("series")(1)("name"))
        Assert.Equal(12, catalog("series")(1)("count"))
    End Sub

End Class
