<Collection("Program")>
Public Class Data_Tests

    <Fact>
    Public Sub Data_Files_Load_Through_The_Programs_Loaders()
        UI(Sub()
               Behind_Licence()
               ' 9 records (dummy 0 + 8 standards) leave UBound 9 with an empty last slot.
               Assert.True(Normy_Event)
               Assert.Equal(9, UBound(Normy))
               Assert.Equal("EN 10216-2", Normy(1).NormName)
               Assert.True(Fluid_Event)
               Assert.Equal("Fluid", Fluid(1))
               Assert.Equal("Water", Fluid(2))
               Assert.True(MaterialGroup_Event)
               Assert.Equal(2, UBound(MaterialGroup))
               Assert.Equal("1.1", MaterialGroup(0).MaterialGroup)
           End Sub)
    End Sub
End Class
