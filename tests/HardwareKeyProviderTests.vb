Public Class HardwareKeyProviderLicenceTests

    <Fact>
    Public Sub IsKeyValid_RefusesOnThisMachine()
        Dim provider As New HardwareKeyProvider()
        Dim first As Byte() = Nothing
        Dim second As Byte() = Nothing

        ' The hardware key itself splits, so the refusal comes from the missing licence.
        Assert.True(HardwareKeyProvider.SplitLengthPrefixed(provider.ResolveKeyBytes(), first, second))
        Assert.False(provider.IsKeyValid())
    End Sub

End Class

Public Class CombineAndSplitTests

    <Fact>
    Public Sub CombineWithLengths_PrefixesEachPartAndEndsWithTwoZeros()
        Dim key As Byte() = HardwareKeyProvider.CombineWithLengths(New Byte() {10, 11, 12}, New Byte() {20, 21})

        Assert.Equal(New Byte() {3, 10, 11, 12, 2, 20, 21, 0, 0}, key)
    End Sub

    <Fact>
    Public Sub CombineWithLengths_PartLongerThan255Bytes_Throws()
        Assert.Throws(Of OverflowException)(Function() HardwareKeyProvider.CombineWithLengths(New Byte(255) {}, New Byte() {1}))
    End Sub

    <Fact>
    Public Sub SplitLengthPrefixed_CombinedKey_GivesBothPartsBack()
        Dim key As Byte() = HardwareKeyProvider.CombineWithLengths(New Byte() {1, 2, 3, 4}, New Byte() {9})
        Dim first As Byte() = Nothing
        Dim second As Byte() = Nothing

        Assert.True(HardwareKeyProvider.SplitLengthPrefixed(key, first, second))
        Assert.Equal(New Byte() {1, 2, 3, 4}, first)
        Assert.Equal(New Byte() {9}, second)
    End Sub

    <Fact>
    Public Sub SplitLengthPrefixed_NullKey_ReturnsFalseAndClearsOutputs()
        Dim first As Byte() = New Byte() {1}
        Dim second As Byte() = New Byte() {2}

        Assert.False(HardwareKeyProvider.SplitLengthPrefixed(Nothing, first, second))
        Assert.Null(first)
        Assert.Null(second)
    End Sub

    <Fact>
    Public Sub SplitLengthPrefixed_SecondPartShorterThanItsPrefix_ReturnsFalseAndClearsFirstPart()
        ' The first part splits before the second one fails, so the first output must be cleared
        ' again.
        Dim key As Byte() = {2, 10, 11, 5, 20}
        Dim first As Byte() = Nothing
        Dim second As Byte() = Nothing

        Assert.False(HardwareKeyProvider.SplitLengthPrefixed(key, first, second))
        Assert.Null(first)
        Assert.Null(second)
    End Sub

End Class

Public Class ArraysEqualTests

    <Fact>
    Public Sub ArraysEqual_SameBytes_ReturnsTrue()
        Assert.True(HardwareKeyProvider.ArraysEqual(New Byte() {1, 2, 3}, New Byte() {1, 2, 3}))
    End Sub

    <Fact>
    Public Sub ArraysEqual_DifferentLengths_ReturnsFalse()
        Assert.False(HardwareKeyProvider.ArraysEqual(New Byte() {1, 2, 3}, New Byte() {1, 2}))
    End Sub

    <Fact>
    Public Sub ArraysEqual_SameLengthDifferentLastByte_ReturnsFalse()
        Assert.False(HardwareKeyProvider.ArraysEqual(New Byte() {1, 2, 3}, New Byte() {1, 2, 4}))
    End Sub

    <Fact>
    Public Sub ArraysEqual_NullArgument_ReturnsFalse()
        Assert.False(HardwareKeyProvider.ArraysEqual(New Byte() {1}, Nothing))
    End Sub

End Class
