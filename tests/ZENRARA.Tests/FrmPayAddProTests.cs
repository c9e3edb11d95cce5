/*
 * Checks the deposit balance of the payment dialog, which opens with room rows in Grid1 and
 * product rows in Grid2, one row of each left unnamed. Each test sets the deposit in Tover and
 * then either calls Refresh_Dep_auto_total or clicks a button. It then reads LOver, POver and grid
 * cells; xUnit builds a fresh form for each test and Dispose closes it.
 */
using System;
using System.Globalization;
using System.Threading;
using Xunit;

namespace ZENRARA.Tests
{
    // The dialog is opened as its host opens it (rows filled in, then shown); needs DISPLAY (Xvfb).
    public class FrmPayAddProTests : IDisposable
    {
        private readonly FrmPayAddPro frm;

        public FrmPayAddProTests()
        {
            // Set before the form is built, so the dialog runs under th-TH, and the expected
            // strings rely on its "," grouping and "." decimal separator.
            Thread.CurrentThread.CurrentCulture = new CultureInfo("th-TH");
            frm = new FrmPayAddPro();
            // Row 0 holds captions; column 1 names the room and column 11 is the amount taken from
            // the deposit.
            frm.Grid1[1, 1] = "101"; frm.Grid1[1, 11] = "2,000.00";
            frm.Grid1[2, 1] = "102"; frm.Grid1[2, 11] = "1,000.00";
            frm.Grid1[3, 11] = "700.00"; // no room named: not counted
            // Column 1 names the product, Button16 copies the column 10 price into column 11, and
            // column 14 is the part taken from the deposit.
            frm.Grid2[1, 1] = "Minibar"; frm.Grid2[1, 10] = "250.00"; frm.Grid2[1, 14] = "250.00";
            frm.Grid2[2, 1] = "Laundry"; frm.Grid2[2, 10] = "120.00";
            frm.Grid2[3, 10] = "50.00"; frm.Grid2[3, 14] = "99.00"; // no product named
            frm.Show();
        }

        public void Dispose() => frm.Dispose();

        [Fact]
        public void DepositBalanceIsDepositLessNamedRoomAndProductParts()
        {
            frm.Tover.Text = "5000";
            frm.Refresh_Dep_auto_total();
            Assert.True(frm.LOver.Visible);
            Assert.True(frm.POver.Visible);
            // 5000 - 2000 - 1000 - 250 = 1750; the unnamed rows and Laundry's empty column 14 add
            // nothing.
            Assert.Equal("1750.00", frm.POver.Text);
        }

        [Fact]
        public void ZeroDepositHidesTheBalance()
        {
            frm.Tover.Text = "5000";
            frm.Refresh_Dep_auto_total();
            frm.Tover.Text = "0";
            frm.Refresh_Dep_auto_total();
            Assert.False(frm.LOver.Visible);
            Assert.False(frm.POver.Visible);
            Assert.Equal("0", frm.POver.Text);
        }

        [Fact]
        public void DepositThatIsNoNumberThrowsBeforeTheBalanceChanges()
        {
            frm.Tover.Text = "5000";
            frm.Refresh_Dep_auto_total();
            frm.Tover.Text = "abc";
            Assert.Throws<InvalidCastException>(() => frm.Refresh_Dep_auto_total());
            // Still the value from the 5000 deposit, so the exception came before POver was
            // written.
            Assert.Equal("1750.00", frm.POver.Text);
        }

        [Fact]
        public void Grid1Column9CaptionFollowsComboBox1()
        {
            frm.ComboBox1.SelectedIndex = 0;
            Assert.Equal("จำนวนคืน", frm.Grid1[0, 9]);
            frm.ComboBox1.SelectedIndex = 1;
            Assert.Equal("ชั่วโมง", frm.Grid1[0, 9]);
            frm.ComboBox1.SelectedIndex = 2;
            Assert.Equal("เดือน", frm.Grid1[0, 9]);
        }

        [Fact]
        public void Button16PaysNamedProductsInFullAndButton15ClearsThem()
        {
            frm.Tover.Text = "1000";
            frm.Button16.PerformClick();
            Assert.Equal("250.00", frm.Grid2[1, 11]);
            Assert.Equal("120.00", frm.Grid2[2, 11]);
            Assert.Null(frm.Grid2[3, 11]);
            Assert.Equal("-2250.00", frm.POver.Text); // totalled again: 1000 - 3000 - 250

            frm.Button15.PerformClick();
            // Button15 writes the integer 0, not a string.
            Assert.Equal(0, frm.Grid2[1, 11]);
            Assert.Equal(0, frm.Grid2[2, 11]);
            Assert.Null(frm.Grid2[3, 11]);
        }
    }
}
