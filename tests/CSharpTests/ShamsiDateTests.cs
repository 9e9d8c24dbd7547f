/*
 * Checks DAL.AppUtils conversions between DateTime and Shamsi date strings. A date-only string is
 * year/month/day and reads back with or without zero padding. With the time flag, the output is
 * day/month/year HH:mm.
 */
using System;
using Xunit;

namespace CSharpTests
{
    public class ShamsiDateTests
    {
        [Fact]
        public void MiladiToShamsiAndBack()
        {
            var nowruz = new DateTime(2024, 3, 20);
            Assert.Equal("1403/01/01", DAL.AppUtils.ConvertMiladiToShamsi(nowruz));
            Assert.Equal(nowruz, DAL.AppUtils.ConvertShamsiToMiladi("1403/01/01"));
            Assert.Equal(nowruz, DAL.AppUtils.ConvertShamsiToMiladi("1403/1/1"));
        }

        [Fact]
        public void DateTimeFormatIsDayFirstAndReadsBack()
        {
            var t = new DateTime(2024, 3, 21, 7, 5, 9);
            string s = DAL.AppUtils.ConvertMiladiToShamsi(t, true);
            Assert.Equal("02/01/1403 07:05", s);
            // Seconds are not in the formatted string, so reading it back gives zero seconds.
            // ConvertShamsiToMiladiDate drops the time entirely.
            Assert.Equal(new DateTime(2024, 3, 21, 7, 5, 0), DAL.AppUtils.ConvertShamsiToMiladi(s));
            Assert.Equal(new DateTime(2024, 3, 21), DAL.AppUtils.ConvertShamsiToMiladiDate("1403/01/02 07:05"));
        }

        [Fact]
        public void CorrectTimeAndDatePadWithZeros()
        {
            var t = new DateTime(2024, 1, 2, 7, 5, 9);
            Assert.Equal("07:05:09", DAL.AppUtils.GetCorrectTime(t));
            Assert.Equal("2024/01/02", DAL.AppUtils.GetCorrectDate(t));
        }
    }
}
