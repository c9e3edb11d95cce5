/*
 * Works out a deposit balance: it adds room charges from Grid1 and product charges from Grid2 and
 * subtracts them from the deposit typed in Tover. The combo box renames Grid1's column 9, and the
 * two buttons fill or clear Grid2's column 11 on every filled row before calling sum() to total
 * again.
 */
using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;

namespace ZENRARA
{

    public partial class FrmPayAddPro : DevComponents.DotNetBar.Office2007Form
    {



        public void Refresh_Dep_auto_total()
        {
            decimal deposit = Conversions.ToDecimal(Tover.Text);
            decimal charges = 0;
            // Rows start at 1 because row 0 is the header, and a row counts only when column 1 has
            // text, so blank rows add nothing.
            for (int r = 1; r < Grid1.Rows.Count; r++)
            {
                if (Operators.CompareString(Conversions.ToString(Grid1[r, 1]), "", false) != 0)
                    charges += Conversions.ToDecimal(Grid1[r, 11]);
            }

            for (int r = 1; r < Grid2.Rows.Count; r++)
            {
                if (Operators.CompareString(Conversions.ToString(Grid2[r, 1]), "", false) != 0)
                    charges += Conversions.ToDecimal(Grid2[r, 14]);
            }

            // Text in Tover that is not a number throws before any label changes. A zero or
            // negative deposit hides the balance and stores 0.
            if (deposit > 0)
            {
                LOver.Visible = true;
                POver.Visible = true;
                // For example, a deposit of 1000 with a 600 room charge and a 150 product charge
                // shows 250; charges above the deposit show a negative number.
                POver.Text = Conversions.ToString(deposit - charges);
            }
            else
            {
                LOver.Visible = false;
                POver.Visible = false;
                POver.Text = "0";
            }
        }

        /// <summary>
        /// Totals again so the totals match the grid. Of the totals FrmCheckIn's sum() shows, this
        /// form holds only the deposit balance.
        /// </summary>
        public void sum()
        {
            Refresh_Dep_auto_total();
        }

        private void ComboBox1_SelectedIndexChanged(object sender, EventArgs e)
        {
            // When nothing is selected, SelectedIndex is -1, which falls through to the last
            // caption.
            if (ComboBox1.SelectedIndex == 0)
            {
                Grid1.Cols[9].Caption = "จำนวนคืน"; // 9 day_
            }

            else if (ComboBox1.SelectedIndex == 1)
            {
                Grid1.Cols[9].Caption = "ชั่วโมง"; // 9 hour
            }

            else
            {
                Grid1.Cols[9].Caption = "เดือน";
            }
        }

        private void Button16_Click(object sender, EventArgs e)
        {
            for (int y = 1; y < Grid2.Rows.Count; y++)
            {
                // Copies column 10 into column 11 on each filled row only.
                if (Operators.CompareString(Conversions.ToString(Grid2[y, 1]), "", false) != 0)
                    Grid2[y, 11] = Grid2[y, 10];
            }

            sum();
        }

        private void Button15_Click(object sender, EventArgs e)
        {
            for (int y = 1; y < Grid2.Rows.Count; y++)
            {
                // Sets column 11 to zero on each filled row.
                if (Operators.CompareString(Conversions.ToString(Grid2[y, 1]), "", false) != 0)
                    Grid2[y, 11] = 0;
            }

            sum();
        }
    }
}
