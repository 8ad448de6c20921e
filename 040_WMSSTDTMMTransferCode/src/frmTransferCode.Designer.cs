using System.Windows.Forms;

namespace WMS_STD_TMM_TransferCode
{
    // The designer half of frmTransferCode: the transfer-code lines grid and the document type list
    // that the form's code reads, with its FormClosed and KeyDown handlers joined.
    public partial class frmTransferCode : Form
    {
        internal DataGridView grdTransferCodeLocation;
        internal ComboBox cboDocumentType;

        public frmTransferCode()
        {
            InitializeComponent();
        }

        private void InitializeComponent()
        {
            grdTransferCodeLocation = new DataGridView();
            cboDocumentType = new ComboBox();
            ((System.ComponentModel.ISupportInitialize)grdTransferCodeLocation).BeginInit();
            SuspendLayout();

            cboDocumentType.DropDownStyle = ComboBoxStyle.DropDownList;
            cboDocumentType.Location = new System.Drawing.Point(12, 12);
            cboDocumentType.Name = "cboDocumentType";
            cboDocumentType.Size = new System.Drawing.Size(250, 21);

            grdTransferCodeLocation.AllowUserToAddRows = false;
            grdTransferCodeLocation.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
            grdTransferCodeLocation.Location = new System.Drawing.Point(12, 45);
            grdTransferCodeLocation.Name = "grdTransferCodeLocation";
            grdTransferCodeLocation.Size = new System.Drawing.Size(760, 400);
            foreach (string column in new[] { "col_TransferCodeLocation_Index", "Col_LocationBalance_Index", "col_AssetLocationBalance_Index",
                                              "Col_Old_SKU_Index", "col_Package_Index", "Col_Move_Total_Qty", "Col_Weight", "Col_Volume",
                                              "col_ItemQty", "col_Price" })
            {
                grdTransferCodeLocation.Columns.Add(column, column);
            }

            ClientSize = new System.Drawing.Size(784, 457);
            Controls.Add(grdTransferCodeLocation);
            Controls.Add(cboDocumentType);
            KeyPreview = true;
            Name = "frmTransferCode";
            Text = "Transfer Code";
            FormClosed += frmTransferCode_FormClosed;
            KeyDown += frmTransferCode_KeyDown;
            ((System.ComponentModel.ISupportInitialize)grdTransferCodeLocation).EndInit();
            ResumeLayout(false);
        }
    }
}
