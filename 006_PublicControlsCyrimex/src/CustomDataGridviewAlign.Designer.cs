using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.Collections.Generic;
using System.Windows.Forms.VisualStyles;

namespace PublicControlsCyrimex
{
    public class CustomDataGridview : UserControl
    {
        internal DataGridView DGV;

        public CustomDataGridview()
        {
            InitializeComponent();
        }

        public event EventHandler DGVDoubleClick;
        private void HandleDGVDoubleClick(object sender, EventArgs e)
        {
            this.OnDGVDoubleClick(EventArgs.Empty);
        }
        protected virtual void OnDGVDoubleClick(EventArgs e)
        {
            EventHandler handler = this.DGVDoubleClick;
            if (handler != null)
            {
                handler(this, e);
            }
        }

        // Add to the CustomDataGridview control a 'ContextMenuStrip' property so subitems of grid columns could be access

        private ContextMenuStrip _ContextMenuSub;
        public ContextMenuStrip ContextMenuSub
        {
            get { return _ContextMenuSub; }
            set { _ContextMenuSub = value; }
        }

        public void SelectRowByKeyColumnValue(string value)
        {
            foreach(DataGridViewRow row in DGV.Rows)
            {
                row.Selected = false;
                if (row.Cells[KeyColumnIndex].Value.ToString() == value) row.Selected = true;
            }
            if (DGV.SelectedRows.Count>0) txtOutPut.Text = DGV.SelectedRows[0].Cells[KeyColumnIndex].Value.ToString();
        }

        private int _GridWidth;
        private int _SelectedRow;
        private int _ClickedIndex;
        private int _GridHeight;
        private int _KeyColumnIndex;
        private TextBox _txtOutPut;
        private TextBox _txtDOutPut;
        private String[][] _GridColumns;
        private String[][] _GridRows;
        private DataGridViewRowCollection _Rows;
        private System.Drawing.Font _GridFont;
        public int GridWidth { get { return _GridWidth; } set { _GridWidth = value; } }
        public int SelectedRow { get { return _SelectedRow; } set { _SelectedRow = value; } }
        public int ClickedIndex { get { return _ClickedIndex; } set { _ClickedIndex = value; } }
        public int GridHeight { get { return _GridHeight; } set { _GridHeight = value; } }
        public int KeyColumnIndex { get { return _KeyColumnIndex; } set { _KeyColumnIndex = value; } }
        public TextBox txtOutPut { get { return _txtOutPut; } set { _txtOutPut = value; } }
        public TextBox txtDOutPut { get { return _txtDOutPut; } set { _txtDOutPut = value; } }
        public String[][] GridColumns { get { return _GridColumns; } set { _GridColumns = value; } }
        public String[][] GridRows { get { return _GridRows; } set { _GridRows = value; } }
        public DataGridViewRowCollection Rows { get { return _Rows; } set { _Rows = value; } }
        public System.Drawing.Font GridFont { get { return _GridFont; } set { _GridFont = value; } }

        public void RefreshControl()
        {
            DGV.DataBindings.Clear();
            DGV.Columns.Clear();
            DGV.Rows.Clear();
            DGV.Font = GridFont;
            int j = 0;
            if (GridColumns != null)
            {
                foreach (String[] Row in GridColumns)
                {
                    DGV.Columns.Add(Row[0], Row[1]);
                    DGV.Columns[j].DefaultCellStyle.Font = GridFont;
                    DGV.Columns[j].Visible = Convert.ToBoolean(Convert.ToInt32(Row[2]));
                    DGV.Columns[j].Width = Convert.ToInt32(Row[3]);
                    DGV.Columns[j].ContextMenuStrip = ContextMenuSub;

                    // Check the alignment string
                    if (Row.Length > 4) // a column row may have none: {index, header, visible, width}
                    if (Row[4] == "R") DGV.Columns[j].DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft;
                    else
                    if (Row[4] == "L") DGV.Columns[j].DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight;
                    else
                    if (Row[4] == "C") DGV.Columns[j].DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter;
                    j++;
                }
            }
            int i = 0;
            if (GridRows != null)
            {
                foreach (String[] Rowstr in GridRows)
                {
                    switch (Rowstr.Length)
                    {
                        case 2: DGV.Rows.Add(Rowstr[0], Rowstr[1]); break;
                        case 3: DGV.Rows.Add(Rowstr[0], Rowstr[1], Rowstr[2]); break;
                        case 4: DGV.Rows.Add(Rowstr[0], Rowstr[1], Rowstr[2], Rowstr[3]); break;
                        case 5: DGV.Rows.Add(Rowstr[0], Rowstr[1], Rowstr[2], Rowstr[3], Rowstr[4]); break;
                        case 6: DGV.Rows.Add(Rowstr[0], Rowstr[1], Rowstr[2], Rowstr[3], Rowstr[4], Rowstr[5]); break;
                        case 7: DGV.Rows.Add(Rowstr[0], Rowstr[1], Rowstr[2], Rowstr[3], Rowstr[4], Rowstr[5], Rowstr[6]); break;
                        case 8: DGV.Rows.Add(Rowstr[0], Rowstr[1], Rowstr[2], Rowstr[3], Rowstr[4], Rowstr[5], Rowstr[6], Rowstr[7]); break;
                        case 9: DGV.Rows.Add(Rowstr[0], Rowstr[1], Rowstr[2], Rowstr[3], Rowstr[4], Rowstr[5], Rowstr[6], Rowstr[7], Rowstr[8]); break;
                        case 10: DGV.Rows.Add(Rowstr[0], Rowstr[1], Rowstr[2], Rowstr[3], Rowstr[4], Rowstr[5], Rowstr[6], Rowstr[7], Rowstr[8], Rowstr[9]); break;
                        case 11: DGV.Rows.Add(Rowstr[0], Rowstr[1], Rowstr[2], Rowstr[3], Rowstr[4], Rowstr[5], Rowstr[6], Rowstr[7], Rowstr[8], Rowstr[9], Rowstr[10]); break;
                        case 12: DGV.Rows.Add(Rowstr[0], Rowstr[1], Rowstr[2], Rowstr[3], Rowstr[4], Rowstr[5], Rowstr[6], Rowstr[7], Rowstr[8], Rowstr[9], Rowstr[10], Rowstr[11]); break;
                        case 13: DGV.Rows.Add(Rowstr[0], Rowstr[1], Rowstr[2], Rowstr[3], Rowstr[4], Rowstr[5], Rowstr[6], Rowstr[7], Rowstr[8], Rowstr[9], Rowstr[10], Rowstr[11], Rowstr[12]); break;
                        case 14: DGV.Rows.Add(Rowstr[0], Rowstr[1], Rowstr[2], Rowstr[3], Rowstr[4], Rowstr[5], Rowstr[6], Rowstr[7], Rowstr[8], Rowstr[9], Rowstr[10], Rowstr[11], Rowstr[12], Rowstr[13]); break;
                        case 15: DGV.Rows.Add(Rowstr[0], Rowstr[1], Rowstr[2], Rowstr[3], Rowstr[4], Rowstr[5], Rowstr[6], Rowstr[7], Rowstr[8], Rowstr[9], Rowstr[10], Rowstr[11], Rowstr[12], Rowstr[13], Rowstr[14]); break;
                        case 16: DGV.Rows.Add(Rowstr[0], Rowstr[1], Rowstr[2], Rowstr[3], Rowstr[4], Rowstr[5], Rowstr[6], Rowstr[7], Rowstr[8], Rowstr[9], Rowstr[10], Rowstr[11], Rowstr[12], Rowstr[13], Rowstr[14], Rowstr[15]); break;
                        case 17: DGV.Rows.Add(Rowstr[0], Rowstr[1], Rowstr[2], Rowstr[3], Rowstr[4], Rowstr[5], Rowstr[6], Rowstr[7], Rowstr[8], Rowstr[9], Rowstr[10], Rowstr[11], Rowstr[12], Rowstr[13], Rowstr[14], Rowstr[15], Rowstr[16]); break;
                        case 18: DGV.Rows.Add(Rowstr[0], Rowstr[1], Rowstr[2], Rowstr[3], Rowstr[4], Rowstr[5], Rowstr[6], Rowstr[7], Rowstr[8], Rowstr[9], Rowstr[10], Rowstr[11], Rowstr[12], Rowstr[13], Rowstr[14], Rowstr[15], Rowstr[16], Rowstr[17]); break;
                        case 19: DGV.Rows.Add(Rowstr[0], Rowstr[1], Rowstr[2], Rowstr[3], Rowstr[4], Rowstr[5], Rowstr[6], Rowstr[7], Rowstr[8], Rowstr[9], Rowstr[10], Rowstr[11], Rowstr[12], Rowstr[13], Rowstr[14], Rowstr[15], Rowstr[16], Rowstr[17], Rowstr[18]); break;
                        case 20: DGV.Rows.Add(Rowstr[0], Rowstr[1], Rowstr[2], Rowstr[3], Rowstr[4], Rowstr[5], Rowstr[6], Rowstr[7], Rowstr[8], Rowstr[9], Rowstr[10], Rowstr[11], Rowstr[12], Rowstr[13], Rowstr[14], Rowstr[15], Rowstr[16], Rowstr[17], Rowstr[18], Rowstr[19]); break;
                        default: DGV.Rows.Add(Rowstr); break;
                    }
                    DGV.Rows[i].DefaultCellStyle.Font = GridFont;
                    i++;
                }
            }
            if (DGV.SelectedRows.Count > 0) txtOutPut.Text = DGV.SelectedRows[0].Cells[KeyColumnIndex].Value.ToString();
            Rows = DGV.Rows;
        }

        private void CustomDataGridview_Load(object sender, EventArgs e)
        {
            DGV.Width = GridWidth;
            DGV.Height = GridHeight;
        }

        /// <summary>
        ///  clear the data grid view from all rows and columns
        /// </summary>
        public void Clear()
        {
            DGV.DataBindings.Clear();
            DGV.Columns.Clear();
            DGV.Rows.Clear();
            int j = 0;
            if (GridColumns != null)
            {
                foreach (string[] Row in GridColumns)
                {
                    DGV.Columns.Add(Row[0], Row[1]);
                    DGV.Columns[j].Visible = Convert.ToBoolean(Convert.ToInt32(Row[2]));
                    DGV.Columns[j].Width = Convert.ToInt32(Row[3]);
                    j++;
                }
            }
        }

        private void CustomDataGridview_SizeChanged(object sender, EventArgs e)
        {
            GridWidth = this.Width;
            GridHeight = this.Height;
            DGV.Width = GridWidth;
            DGV.Height = GridHeight;
        }

        private void InitializeComponent()
        {
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle1 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle2 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle3 = new System.Windows.Forms.DataGridViewCellStyle();
            this.DGV = new System.Windows.Forms.DataGridView();
            ((System.ComponentModel.ISupportInitialize)(this.DGV)).BeginInit();
            this.SuspendLayout();
            // 
            // DGV
            // 
            this.DGV.AllowUserToAddRows = false;
            this.DGV.AllowUserToDeleteRows = false;
            this.DGV.AllowUserToResizeColumns = false;
            this.DGV.AllowUserToResizeRows = false;
            this.DGV.ColumnHeadersHeight = 40;
            this.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing;
            dataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter;
            dataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window;
            dataGridViewCellStyle1.Font = new System.Drawing.Font("B Yekan", 14.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178))); 
            dataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black;
            dataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight;
            dataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText;
            dataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.False;
            this.DGV.DefaultCellStyle = dataGridViewCellStyle1;
            this.DGV.Location = new System.Drawing.Point(0, 0);
            this.DGV.Name = "DGV";
            this.DGV.RowHeadersWidth = 20;
            this.DGV.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing;
            this.DGV.RowTemplate.Height = 25;
            this.DGV.RowTemplate.ReadOnly = true;
            this.DGV.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.False;
            this.DGV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.DGV.Size = new System.Drawing.Size(317, 174);
            this.DGV.TabIndex = 1;
            this.DGV.CellMouseClick += new System.Windows.Forms.DataGridViewCellMouseEventHandler(this.DGV_CellMouseClick);
            this.DGV.CellMouseDoubleClick += new System.Windows.Forms.DataGridViewCellMouseEventHandler(this.DGV_CellMouseDoubleClick);
            // 
            // CustomDataGridview
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.Controls.Add(this.DGV);
            this.Name = "CustomDataGridview";
            this.Size = new System.Drawing.Size(344, 183);
            this.Load += new System.EventHandler(this.CustomDataGridview_Load);
            this.SizeChanged += new System.EventHandler(this.CustomDataGridview_SizeChanged);
            ((System.ComponentModel.ISupportInitialize)(this.DGV)).EndInit();
            this.ResumeLayout(false);

        }

        private void DGV_CellMouseClick(object sender, DataGridViewCellMouseEventArgs e)
        {
            SelectedRow = e.RowIndex;

            // ---------- clear all rows selection

            for (int i = 1; i <= DGV.Rows.Count; i++)
            { DGV.Rows[i - 1].Selected = false; }

            // ---------- then select the current row
            if (e.RowIndex != -1)
            {
                DGV.Rows[e.RowIndex].Selected = true;
                txtOutPut.Text = DGV.Rows[e.RowIndex].Cells[KeyColumnIndex].Value.ToString();
            }
        }

        private void DGV_CellMouseDoubleClick(object sender, DataGridViewCellMouseEventArgs e)
        {
            SelectedRow = e.RowIndex;
            if (DGV.SelectedRows.Count > 0)
            {
                txtDOutPut.Text = "";
                txtDOutPut.Text = DGV.SelectedRows[0].Cells[KeyColumnIndex].Value.ToString();
            }
            this.HandleDGVDoubleClick(sender, EventArgs.Empty);
        }

        private IContainer components = null;
        protected override void Dispose(bool disposing)
        {
            if ((disposing && (this.components != null)))
            {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }
    }
}
