''' <summary>
''' The rules of the XCD library that the form's jobs rest on.
''' </summary>
Public Class XCDTests

    <Fact>
    Public Sub IsCarFileTakesOnlyACollection()
        ' Setting FFN here sets the path in CarFile, which Car reads too.
        Dim collection As New XCD.Collection With {.FFN = FormTests.Sample}
        Assert.True(collection.IsCarFile)

        Dim path As String = IO.Path.GetTempFileName()
        collection.FFN = path
        IO.File.WriteAllText(path, "Year: 1967")
        Assert.False(collection.IsCarFile)
        ' This is well-formed XML, but its root is not collection.
        IO.File.WriteAllText(path, "<garage><car /></garage>")
        Assert.False(collection.IsCarFile)
    End Sub

    <Fact>
    Public Sub GetValueGivesAnEmptyStringForATagTheCarLacks()
        Dim collection As New XCD.Collection With {.FFN = FormTests.Sample}
        ' Car holds no path of its own: it reads the file named through collection, so that must
        ' be set first.
        Dim car As New XCD.Car
        Assert.Equal("60 l", car.GetValue(0, "Tank Volume"))
        Assert.Equal("", car.GetValue(0, "Clearance"))
    End Sub

End Class
