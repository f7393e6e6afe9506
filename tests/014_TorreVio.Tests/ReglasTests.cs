/*
 * Checks three GBpr rules with xUnit: week numbers that start on Monday and count from the week
 * holding the first Thursday, the date GetFechadeSemana gives for a week, and the completion of
 * grower codes to ten characters.
 */
using System;
using JalviRen;
using Xunit;

namespace TorreVio.Tests
{
    /// <summary>The week and code rules that Precios and Cortes rest on.</summary>
    public class ReglasTests
    {
        [Theory]
        [InlineData(13, 2, 2024, 7)]
        [InlineData(1, 1, 2021, 53)]
        [InlineData(4, 1, 2021, 1)]
        [InlineData(31, 12, 2024, 1)]
        [InlineData(28, 12, 2020, 53)]
        [InlineData(29, 12, 2025, 1)]
        public void WeekOfTheYearStartsOnMondayWithTheFirstThursday(int d, int m, int y, int semana)
        {
            // Only the week number comes back, not its year, so 31 Dec 2024 gives 1 and 1 Jan 2021
            // gives 53.
            Assert.Equal(semana, GBpr.GetSemanadelYear(d, m, y));
        }

        [Fact]
        public void TheDateOfAWeekLeadsPreciosBackToThatWeek()
        {
            // Week 7 of 2024 runs Monday 12 to Sunday 18 February, so here the date given is the
            // week's Sunday.
            Assert.Equal(new DateTime(2024, 2, 18), GBpr.GetFechadeSemana(2024, 7));
            for (int y = 2020; y <= 2027; y++)
            {
                // The loop stops at 52 because not every year has a week 53.
                for (int w = 1; w <= 52; w++)
                {
                    // Precios selects three days before the date of the week typed.
                    var elegida = GBpr.GetFechadeSemana(y, w).AddDays(-3);
                    Assert.Equal(w, GBpr.GetSemanadelYear(elegida.Day, elegida.Month, elegida.Year));
                }
            }
        }

        [Theory]
        [InlineData("123", "4400000123")]
        [InlineData("4400000123", "4400000123")]
        [InlineData("12.5", "1200000005")]
        [InlineData("", "")]
        public void GrowerCodesAreCompletedToTenWithHead44(string escrito, string completo)
        {
            // Per these cases "123" is padded with zeros after the head 44 to ten characters. A
            // ten-character code is kept as typed. In "12.5" the part before the dot replaces the
            // head. Empty input stays empty.
            Assert.Equal(completo, GBpr.SetCompletaCodigo(10, "44", escrito));
        }
    }
}
