Public Class ApplicationUtilitiesTests

    ' Row numbers in the operation, championship and standings grids are formatted with this
    ' padding: one placeholder per digit of the row count.
    <Fact>
    Public Sub ZeroPaddingHasOnePlaceholderPerDigit()
        Dim placeholder As String = StringResources.ResolveString(803252934)
        Assert.Equal(placeholder, ApplicationUtilities.BuildZeroPadding(7))
        Assert.Equal(placeholder & placeholder & placeholder, ApplicationUtilities.BuildZeroPadding(150))
    End Sub

End Class
