namespace ZENRARA
{
    [global::Microsoft.VisualBasic.CompilerServices.DesignerGenerated()]
    public partial class FrmPayAddPro : global::DevComponents.DotNetBar.Office2007Form
    {
        public FrmPayAddPro()
        {
            InitializeComponent();
        }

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
        private System.Windows.Forms.Button _Button15;
        private System.Windows.Forms.Button _Button16;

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

        internal virtual System.Windows.Forms.Button Button15
        {
            get
            {
                return _Button15;
            }

            set
            {
                if (_Button15 != null)
                    _Button15.Click -= Button15_Click;
                _Button15 = value;
                if (_Button15 != null)
                    _Button15.Click += Button15_Click;
            }
        }

        internal virtual System.Windows.Forms.Button Button16
        {
            get
            {
                return _Button16;
            }

            set
            {
                if (_Button16 != null)
                    _Button16.Click -= Button16_Click;
                _Button16 = value;
                if (_Button16 != null)
                    _Button16.Click += Button16_Click;
            }
        }

        //NOTE: The following procedure is required by the Windows Form Designer
        [System.Diagnostics.DebuggerStepThrough()]
        private void InitializeComponent()
        {
            components = new System.ComponentModel.Container();
            Grid1 = new C1.Win.C1FlexGrid.C1FlexGrid();
            Grid2 = new C1.Win.C1FlexGrid.C1FlexGrid();
            ComboBox1 = new System.Windows.Forms.ComboBox();
            LOver = new System.Windows.Forms.Label();
            Tover = new System.Windows.Forms.TextBox();
            POver = new System.Windows.Forms.TextBox();
            Button15 = new System.Windows.Forms.Button();
            Button16 = new System.Windows.Forms.Button();
            SuspendLayout();
            //
            //Grid1 (rooms: row 0 is the header, columns 1-18 are used)
            //
            Grid1.Cols.Count = 19;
            Grid1.Rows.Count = 500;
            Grid1.Location = new System.Drawing.Point(12, 12);
            Grid1.Name = "Grid1";
            Grid1.Size = new System.Drawing.Size(760, 200);
            Grid1.TabIndex = 0;
            //
            //Grid2 (products: columns 1-14 are used)
            //
            Grid2.Cols.Count = 15;
            Grid2.Rows.Count = 50;
            Grid2.Location = new System.Drawing.Point(12, 218);
            Grid2.Name = "Grid2";
            Grid2.Size = new System.Drawing.Size(760, 160);
            Grid2.TabIndex = 1;
            //
            //ComboBox1
            //
            ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            ComboBox1.Items.AddRange(new object[] { "รายคืน", "รายชั่วโมง", "รายเดือน" });
            ComboBox1.Location = new System.Drawing.Point(12, 388);
            ComboBox1.Name = "ComboBox1";
            ComboBox1.Size = new System.Drawing.Size(120, 21);
            ComboBox1.TabIndex = 2;
            //
            //LOver
            //
            LOver.AutoSize = true;
            LOver.Location = new System.Drawing.Point(150, 391);
            LOver.Name = "LOver";
            LOver.TabIndex = 3;
            LOver.Text = "มัดจำคงเหลือ";
            //
            //Tover
            //
            Tover.Location = new System.Drawing.Point(240, 388);
            Tover.Name = "Tover";
            Tover.Size = new System.Drawing.Size(90, 20);
            Tover.TabIndex = 4;
            Tover.Text = "0";
            //
            //POver
            //
            POver.Location = new System.Drawing.Point(336, 388);
            POver.Name = "POver";
            POver.ReadOnly = true;
            POver.Size = new System.Drawing.Size(90, 20);
            POver.TabIndex = 5;
            POver.Text = "0";
            //
            //Button16
            //
            Button16.Location = new System.Drawing.Point(560, 386);
            Button16.Name = "Button16";
            Button16.Size = new System.Drawing.Size(100, 24);
            Button16.TabIndex = 6;
            Button16.Text = "ชำระทั้งหมด";
            //
            //Button15
            //
            Button15.Location = new System.Drawing.Point(672, 386);
            Button15.Name = "Button15";
            Button15.Size = new System.Drawing.Size(100, 24);
            Button15.TabIndex = 7;
            Button15.Text = "ล้างยอดชำระ";
            //
            //FrmPayAddPro
            //
            ClientSize = new System.Drawing.Size(784, 421);
            Controls.Add(Grid1);
            Controls.Add(Grid2);
            Controls.Add(ComboBox1);
            Controls.Add(LOver);
            Controls.Add(Tover);
            Controls.Add(POver);
            Controls.Add(Button16);
            Controls.Add(Button15);
            Name = "FrmPayAddPro";
            StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            ResumeLayout(false);
            PerformLayout();
        }
    }
}
