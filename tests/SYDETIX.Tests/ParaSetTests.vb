Public Class ParaSetTests
    ' The two languages' engine lists are read by the same index (ParaSet.2.vb's comment).
    <Fact>
    Public Sub EngineTypeListsNameTheSameEngineAtEachIndex()
        Assert.Equal(ParaSet.EngineType_C.Length, ParaSet.EngineType_E.Length)
        For i = 0 To ParaSet.EngineType_C.Length - 1
            Assert.Equal(Format(i, "00"), Left(ParaSet.EngineType_C(i), 2))
            Assert.Equal(Left(ParaSet.EngineType_C(i), 2), Left(ParaSet.EngineType_E(i), 2))
        Next
    End Sub
End Class
