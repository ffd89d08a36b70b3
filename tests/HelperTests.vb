Imports Fennoren.Web.Help
Imports Xunit

Public Class HelperTests

    <Fact>
    Public Sub AmountInWordsGroupsCroresLakhsAndThousandsAndAddsPaise()
        Assert.Equal("Rupees One Thousand Two Hundred Fifty and Fifty Paise Only", Helper.AmountInWords(1250.5D))
        ' 123456789 \ 10000000 gives 12 crore, the remainder 3456789 gives 34 lakh and 56789 gives
        ' 56 thousand, leaving 789. The .05 times 100 rounds to 5 paise.
        Assert.Equal("Rupees Twelve Crore Thirty Four Lakh Fifty Six Thousand Seven Hundred Eighty Nine and Five Paise Only", Helper.AmountInWords(123456789.05D))
        Assert.Equal("Rupees One Hundred Crore Only", Helper.AmountInWords(1000000000D))
        Assert.Equal("Rupees Zero and Seventy Five Paise Only", Helper.AmountInWords(0.75D))
    End Sub

End Class
