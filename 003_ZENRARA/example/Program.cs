using System;
using System.Windows.Forms;

namespace ZENRARA.Example
{
    // Opens FrmPayAddPro the way its host program would: rows filled in, then ShowDialog.
    internal static class Program
    {
        [STAThread]
        private static void Main()
        {
            Application.EnableVisualStyles();
            using (var frm = new FrmPayAddPro())
            {
                // Rooms: column 1 names the room, 10 is its total, 11 the part paid from the deposit.
                frm.Grid1[1, 1] = "101"; frm.Grid1[1, 10] = "3,000.00"; frm.Grid1[1, 11] = "2,000.00";
                frm.Grid1[2, 1] = "102"; frm.Grid1[2, 10] = "1,500.00"; frm.Grid1[2, 11] = "1,000.00";
                // Products: column 10 is the amount due, 14 the part paid from the deposit.
                frm.Grid2[1, 1] = "Minibar"; frm.Grid2[1, 10] = "250.00"; frm.Grid2[1, 14] = "250.00";
                frm.Grid2[2, 1] = "Laundry"; frm.Grid2[2, 10] = "120.00"; frm.Grid2[2, 14] = "0";
                frm.ComboBox1.SelectedIndex = 0;
                frm.Tover.Text = "5000";
                frm.sum();
                frm.ShowDialog();
            }
        }
    }
}
