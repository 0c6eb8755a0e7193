<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
Public Class HarnessTests
    <Fact>
    Public Sub Cint16ReadsSignedWord()
        Assert.Equal(CShort(0), Cint16(0))
    End Sub
End Class
