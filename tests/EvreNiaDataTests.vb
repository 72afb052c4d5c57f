''' <summary>
''' Checks that a new EvreNiaData starts with empty strSQL and code_security and null param and
''' paramlist, then that assigned values and dictionary entries read back unchanged.
''' </summary>
Public Class EvreNiaDataTests

    <Fact>
    Public Sub CarriesTheRequest()
        Dim data As New EvreNiaData
        Assert.Equal("", data.strSQL)
        Assert.Equal("", data.code_security)
        Assert.Null(data.param)
        Assert.Null(data.paramlist)

        data.strSQL = "SELECT name FROM machine WHERE id = :id"
        data.code_security = "CODE"
        data.param = 7
        ' paramlist starts null, so a dictionary must be assigned before Add can be called.
        data.paramlist = New Dictionary(Of String, Object)
        data.paramlist.Add("id", 7)
        data.paramlist.Add("name", "press")

        Assert.Equal("SELECT name FROM machine WHERE id = :id", data.strSQL)
        Assert.Equal("CODE", data.code_security)
        Assert.Equal(Of Object)(7, data.param)
        Assert.Equal(2, data.paramlist.Count)
        Assert.Equal(Of Object)(7, data.paramlist("id"))
        Assert.Equal(Of Object)("press", data.paramlist("name"))
    End Sub

End Class
