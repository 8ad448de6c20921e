''' <summary>Rules of part 010 (WMS_SM_Formula) that need no server.</summary>
Public Class FormulaTests

    <Fact>
    Public Sub To_Date_TakesYearsAbove2500AsBuddhistEra()
        Assert.Equal("2024-3-15", W_Function.To_Date(New Date(2567, 3, 15)))
        Assert.Equal("2024-3-15", W_Function.To_Date(New Date(2024, 3, 15)))
    End Sub

    <Fact>
    Public Sub IsNullOrEmptyOrDBNull_GivesTheTypesDefault()
        Assert.Equal("", ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData(DBNull.Value, GetType(String)))
        Assert.Equal(0, ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData("", GetType(Integer)))
        Assert.Equal("A", ValidateValueType.IsNullOrEmptyOrDBNullOrNothingGetData("A", GetType(String)))
    End Sub
End Class
