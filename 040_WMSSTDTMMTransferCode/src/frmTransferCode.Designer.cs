using System.Windows.Forms;

namespace WMS_STD_TMM_TransferCode
{
    // The designer half of frmTransferCode: the document header (type, number, date, customer, comment), the
    // transfer-code lines grid with the columns the form's code reads and writes, and its buttons and handlers.
    public partial class frmTransferCode : Form
    {
        internal DataGridView grdTransferCodeLocation;
        internal ComboBox cboDocumentType;
        internal TextBox txtTransferCode_No;
        internal DateTimePicker dtpTransferCode_Date;
        internal TextBox txtCustomer_Id;
        internal TextBox txtCustomer_Name;
        internal Button btnSeachCustomer;
        internal TextBox txtComment;
        internal Button btnAddItem;
        internal Button btnSave;
        internal Button btnConfirm;
        internal Button btnExit;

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
            txtTransferCode_No = new TextBox { Name = "txtTransferCode_No", Location = new System.Drawing.Point(272, 12), Size = new System.Drawing.Size(140, 21) };
            dtpTransferCode_Date = new DateTimePicker { Name = "dtpTransferCode_Date", Location = new System.Drawing.Point(420, 12), Size = new System.Drawing.Size(120, 21), Format = DateTimePickerFormat.Short };
            txtCustomer_Id = new TextBox { Name = "txtCustomer_Id", Location = new System.Drawing.Point(548, 12), Size = new System.Drawing.Size(80, 21), ReadOnly = true, Tag = "" };
            txtCustomer_Name = new TextBox { Name = "txtCustomer_Name", Location = new System.Drawing.Point(632, 12), Size = new System.Drawing.Size(110, 21), ReadOnly = true };
            btnSeachCustomer = new Button { Name = "btnSeachCustomer", Text = "...", Location = new System.Drawing.Point(746, 11), Size = new System.Drawing.Size(26, 23) };
            txtComment = new TextBox { Name = "txtComment", Location = new System.Drawing.Point(12, 455), Size = new System.Drawing.Size(250, 21), Anchor = AnchorStyles.Bottom | AnchorStyles.Left };
            btnAddItem = new Button { Name = "btnAddItem", Text = "Add", Location = new System.Drawing.Point(272, 453), Size = new System.Drawing.Size(80, 26), Anchor = AnchorStyles.Bottom | AnchorStyles.Left };
            btnSave = new Button { Name = "btnSave", Text = "Save", Location = new System.Drawing.Point(524, 453), Size = new System.Drawing.Size(80, 26), Anchor = AnchorStyles.Bottom | AnchorStyles.Right };
            btnConfirm = new Button { Name = "btnConfirm", Text = "Confirm", Location = new System.Drawing.Point(608, 453), Size = new System.Drawing.Size(80, 26), Anchor = AnchorStyles.Bottom | AnchorStyles.Right, Enabled = false };
            btnExit = new Button { Name = "btnExit", Text = "Exit", Location = new System.Drawing.Point(692, 453), Size = new System.Drawing.Size(80, 26), Anchor = AnchorStyles.Bottom | AnchorStyles.Right };

            grdTransferCodeLocation.AllowUserToAddRows = false;
            grdTransferCodeLocation.Anchor = AnchorStyles.Top | AnchorStyles.Bottom | AnchorStyles.Left | AnchorStyles.Right;
            grdTransferCodeLocation.Location = new System.Drawing.Point(12, 45);
            grdTransferCodeLocation.Name = "grdTransferCodeLocation";
            grdTransferCodeLocation.Size = new System.Drawing.Size(760, 400);
            foreach (string column in new[] { "col_TransferCodeLocation_Index", "Col_LocationBalance_Index", "col_AssetLocationBalance_Index",
                                              "Col_Old_SKU_Index", "col_Package_Index", "Col_Move_Total_Qty", "Col_Weight", "Col_Volume",
                                              "col_ItemQty", "col_Price", "Col_Sku_Id", "Col_Tag_No", "Col_From_Location", "Col_Qty_Bal",
                                              "Col_New_Sku_Id", "Col_To_Location", "Col_From_Location_Index", "Col_Order_Index", "col_OrderItem_Index",
                                              "Col_ItemStatus_Index", "Col_Item_Package_Index", "Col_Lot_No", "Col_PLot", "Col_PalletType_Index",
                                              "Col_Pallet_Qty", "Col_Mfg_Date", "Col_Exp_Date" })
            {
                grdTransferCodeLocation.Columns.Add(column, column);
                // Only the new code and the new location are typed; the rest is the stock picked (and reserved).
                grdTransferCodeLocation.Columns[column].ReadOnly = !(column == "Col_New_Sku_Id" || column == "Col_To_Location");
            }

            grdTransferCodeLocation.Size = new System.Drawing.Size(760, 398);
            ClientSize = new System.Drawing.Size(784, 491);
            Controls.Add(grdTransferCodeLocation);
            Controls.Add(cboDocumentType);
            Controls.AddRange(new Control[] { txtTransferCode_No, dtpTransferCode_Date, txtCustomer_Id, txtCustomer_Name, btnSeachCustomer, txtComment,
                                              btnAddItem, btnSave, btnConfirm, btnExit });
            KeyPreview = true;
            Name = "frmTransferCode";
            Text = "Transfer Code";
            // The release of the unsaved lines' reservations runs while the form closes: under Mono an MDI child's grid
            // is already emptied when FormClosed is raised.
            FormClosing += (sender, e) => frmTransferCode_FormClosed(sender, new FormClosedEventArgs(e.CloseReason));
            KeyDown += frmTransferCode_KeyDown;
            Load += frmTransferCode_Load;
            btnSeachCustomer.Click += btnSeachCustomer_Click;
            btnAddItem.Click += btnAddItem_Click;
            btnSave.Click += btnSave_Click;
            btnConfirm.Click += btnConfirm_Click;
            btnExit.Click += btnExit_Click;
            ((System.ComponentModel.ISupportInitialize)grdTransferCodeLocation).EndInit();
            ResumeLayout(false);
        }
    }
}
