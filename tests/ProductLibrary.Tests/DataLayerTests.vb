Imports ProductLibrary.Rules

<Collection("Archive")> _
Public Class DataLayerTests

    Private ReadOnly fx As ArchiveFixture

    Public Sub New(ByVal fixture As ArchiveFixture)
        fx = fixture
        fx.Reset()
    End Sub

    <Fact> _
    Public Sub CategoryAddModifyDeleteOnTheArchive()
        Category.AddNew("Rivenditori", 0.9)
        Dim id As Long = Category.GetList().Rows(0)("Id")
        Category.Modify(id, "Grossisti", 0.8)
        Dim dt = Category.GetSingle(id)
        Assert.Equal("Grossisti", dt.Rows(0)("Description"))
        Assert.Equal(0.8F, CSng(dt.Rows(0)("Discount")))
        Category.Delete(id)
        Assert.Equal(0, Category.GetList().Rows.Count)
    End Sub

    <Fact> _
    Public Sub DatabaseVersionIsReadFromSettings()
        Assert.Equal(New Version(1, 0, 0, 4), ProductLibrary.Rules.Setting.DB.Version)
    End Sub

End Class
