namespace ZENRARA
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class FrmPayAddPro : global::DevComponents.DotNetBar.Office2007Form
    {

        //Form overrides dispose to clean up the component list.
        [System.Diagnostics.DebuggerNonUserCode()]
        protected override void Dispose(bool disposing)
        {
            try
            {
                if (disposing && components != null)
                {
                    components.Dispose();
                }
            }
            finally
            {
                base.Dispose(disposing);
            }
        }

        //Required by the Windows Form Designer

        private System.ComponentModel.IContainer components;
        private C1.Win.C1FlexGrid.C1FlexGrid _Grid1;
        private C1.Win.C1FlexGrid.C1FlexGrid _Grid2;
        private System.Windows.Forms.ComboBox _ComboBox1;

        internal virtual System.Windows.Forms.TextBox Tover { get; set; }
        internal virtual System.Windows.Forms.TextBox POver { get; set; }
        internal virtual System.Windows.Forms.Label LOver { get; set; }

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid Grid1
        {
            get
            {
                return _Grid1;
            }

            set
            {
                _Grid1 = value;
            }
        }

        internal virtual C1.Win.C1FlexGrid.C1FlexGrid Grid2
        {
            get
            {
                return _Grid2;
            }

            set
            {
                _Grid2 = value;
            }
        }

        internal virtual System.Windows.Forms.ComboBox ComboBox1
        {
            get
            {
                return _ComboBox1;
            }

            set
            {
                if (_ComboBox1 != null)
                    _ComboBox1.SelectedIndexChanged -= ComboBox1_SelectedIndexChanged;
                _ComboBox1 = value;
                if (_ComboBox1 != null)
                    _ComboBox1.SelectedIndexChanged += ComboBox1_SelectedIndexChanged;
            }
        }
    }
}
