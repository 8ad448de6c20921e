/*
 * Lets a user build an item-code transfer document for one customer. Picked stock balances become
 * grid rows, and each row may be given a new item code and a new location before it is saved and
 * later confirmed. Adding lines reserves stock through the picking dialog. Saving resolves typed
 * codes and locations to indexes, builds one header and one line per grid row, and passes them to
 * TransferCodeTransaction.SaveTransferCode, which returns the document index kept in
 * _TransferCode_Index for BalTran. The col_TransferCodeLocation_Index cell links the steps: it is
 * empty on picked rows and filled on save, and closing the form releases the reservation of every
 * row where it is still empty.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Windows.Forms;
using System.Data.SqlClient;
using WMS_STD_Master;
using WMS_STD_TMM_Transfer_Datalayer;

namespace WMS_STD_TMM_TransferCode
{
    public partial class frmTransferCode
    {

        public enum enuOperation_Type
        {
            ADDNEW,
            DELETE,
            SEARCH,
            CANCEL,
            NULL,
            EDIT
        }

        /// <summary>
        /// Index of the saved document, returned by SaveTransferCode. It stays empty until a save
        /// succeeds, and it is the only input btnConfirm_Click passes to BalTran.
        /// </summary>
        private string _TransferCode_Index = "";

        private static string Cell(DataGridViewRow row, string column)
        {
            // The ?? turns a null result into an empty string, so callers can compare with "" and
            // call Trim without a null check.
            return Conversions.ToString(row.Cells[column].Value) ?? "";
        }

        /// <summary>The document types of item-code transfers (process 15).</summary>
        private void frmTransferCode_Load(object sender, EventArgs e)
        {
            try
            {
                var objDocumentType = new WMS_STD_Master_Datalayer.ms_DocumentType(WMS_STD_Master_Datalayer.ms_DocumentType.enuOperation_Type.Show);
                objDocumentType.getDocumentType(15);
                // DisplayMember and ValueMember are set before DataSource so the list binds with
                // them. SelectedValue then yields the DocumentType_Index that adding, saving and
                // releasing lines all read.
                cboDocumentType.DisplayMember = "Description";
                cboDocumentType.ValueMember = "DocumentType_Index";
                cboDocumentType.DataSource = objDocumentType.GetDataTable;
            }
            catch (Exception ex)
            {
                // A failure is only shown as a message, and the form stays open.
                W_Language.W_MSG_Error(ex.Message);
            }
        }

        private void btnSeachCustomer_Click(object sender, EventArgs e)
        {
            var frm = new frmCustmer_Popup();
            frm.ShowDialog();
            // The values are copied once the dialog returns, however it was closed. The Tag
            // carries the customer index that btnAddItem_Click checks and btnSave_Click stores in
            // the header.
            txtCustomer_Id.Tag = frm.Customer_Index;
            txtCustomer_Id.Text = frm.strCustomer_Name_Id;
            txtCustomer_Name.Text = frm.customerName;
        }

        /// <summary>
        /// The customer's stock through the picking dialog, which reserves what it hands back; each picked
        /// balance is a line that keeps its code and location until a new one is typed.
        /// </summary>
        private void btnAddItem_Click(object sender, EventArgs e)
        {
            try
            {
                // An empty customer index stops here, before the picking dialog opens.
                if (Conversions.ToString(txtCustomer_Id.Tag) == "")
                {
                    W_Language.W_MSG_Information("กรุณาเลือกลูกค้า");
                    return;
                }
                // The selected document type goes into the picking dialog, and the customer fields
                // set next are handed to it as well.
                var objPick = new WMS_STD_OUTB.frmPicking_Reserv(Conversions.ToString(cboDocumentType.SelectedValue));
                objPick.Customer_Id = txtCustomer_Id.Text;
                objPick.Customer_Index = Conversions.ToString(txtCustomer_Id.Tag);
                objPick.Customer_Name = txtCustomer_Name.Text;
                objPick.ShowDialog();
                // A null table means the dialog returned no picked rows, so the grid is left as it
                // is.
                if (objPick.objTmpWithDrawItem == null)
                {
                    return;
                }
                foreach (System.Data.DataRow dr in objPick.objTmpWithDrawItem.Rows)
                {
                    // Rows are appended, so lines picked earlier stay in the grid.
                    var row = grdTransferCodeLocation.Rows[grdTransferCodeLocation.Rows.Add()];
                    // An empty transfer line index marks the row as unsaved.
                    // frmTransferCode_FormClosed releases the reservation of such rows, and
                    // btnSave_Click fills the index in once the row is saved.
                    row.Cells["col_TransferCodeLocation_Index"].Value = "";
                    row.Cells["Col_LocationBalance_Index"].Value = dr["LocationBalance_Index"].ToString();
                    row.Cells["Col_Old_SKU_Index"].Value = dr["Sku_Index"].ToString();
                    row.Cells["Col_Sku_Id"].Value = dr["Sku_Id"].ToString();
                    row.Cells["col_Package_Index"].Value = dr["Package_Index"].ToString();
                    row.Cells["Col_Item_Package_Index"].Value = dr["Item_Package_Index"].ToString();
                    row.Cells["Col_Move_Total_Qty"].Value = dr["Qty"];
                    row.Cells["Col_Qty_Bal"].Value = dr["Qty_Bal"];
                    row.Cells["Col_Weight"].Value = dr["WeightOut"];
                    row.Cells["Col_Volume"].Value = dr["VolumeOut"];
                    row.Cells["col_ItemQty"].Value = dr["QtyItemOut"];
                    row.Cells["col_Price"].Value = dr["Price_Out"];
                    row.Cells["Col_Tag_No"].Value = dr["Tag_No"].ToString();
                    row.Cells["Col_From_Location"].Value = dr["Location_Alias"].ToString();
                    // This from-location index is what btnSave_Click falls back to when no new
                    // location is typed.
                    row.Cells["Col_From_Location_Index"].Value = dr["Location_Index"].ToString();
                    row.Cells["Col_Order_Index"].Value = dr["Order_Index"].ToString();
                    row.Cells["col_OrderItem_Index"].Value = dr["OrderItem_Index"].ToString();
                    row.Cells["Col_ItemStatus_Index"].Value = dr["ItemStatus_Index"].ToString();
                    row.Cells["Col_Lot_No"].Value = dr["Lot_No"].ToString();
                    row.Cells["Col_PLot"].Value = dr["Plot"].ToString();
                    row.Cells["Col_PalletType_Index"].Value = dr["PalletType_Index"].ToString();
                    row.Cells["Col_Pallet_Qty"].Value = dr["Pallet_Qty"];
                    row.Cells["Col_Mfg_Date"].Value = dr["Mfg_Date"];
                    row.Cells["Col_Exp_Date"].Value = dr["Exp_Date"];
                }
                objPick.Close();
            }
            catch (Exception ex)
            {
                W_Language.W_MSG_Error(ex.Message);
            }
        }

        /// <summary>
        /// Saves the document through TransferCodeTransaction.SaveTransferCode: per line the new code (its Sku_Id
        /// typed, else the old code) and the new location (its alias typed, else the old location).
        /// </summary>
        private void btnSave_Click(object sender, EventArgs e)
        {
            try
            {
                // EndEdit commits a cell still being edited, so a code or location just typed is
                // read by the loop below rather than lost.
                grdTransferCodeLocation.EndEdit();
                if (grdTransferCodeLocation.RowCount == 0)
                {
                    W_Language.W_MSG_Information("ไม่พบรายการที่จะทำการบันทึก กรุณาตรวจสอบข้อมูล");
                    return;
                }
                var objLocation = new WMS_STD_Master_Datalayer.ms_Location(WMS_STD_Master_Datalayer.ms_Location.enuOperation_Type.Show);
                var objSKU = new WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.SEARCH);
                // One line per grid row, in grid order. That order is relied on after the save to
                // write each line index back to its own row.
                var lines = new CaltaZo.tb_TransferCodeLocation[grdTransferCodeLocation.RowCount];
                for (int i = 0; i < grdTransferCodeLocation.RowCount; i++)
                {
                    var row = grdTransferCodeLocation.Rows[i];
                    string toLocation = Cell(row, "Col_To_Location").Trim();
                    // A blank new location keeps the row's current location. A typed alias is
                    // looked up, and an alias that is not found gives an empty index, which stops
                    // the save below.
                    string toLocation_Index = toLocation == "" ? Cell(row, "Col_From_Location_Index") : objLocation.getLocation_Index(toLocation);
                    if (toLocation_Index == "")
                    {
                        // Validation returns on the first bad row, before SaveTransferCode is
                        // called, so no header or line is passed on.
                        W_Language.W_MSG_Information("กรุณาป้อนตำแหน่งใหม่ ไม่พบตำแหน่งที่ระบุ  " + toLocation);
                        return;
                    }
                    string newSku = Cell(row, "Col_New_Sku_Id").Trim();
                    // The same rule applies to the code: blank keeps the old SKU index, and a
                    // typed Sku_Id that is not found gives an empty index and ends the save.
                    string newSku_Index = newSku == "" ? Cell(row, "Col_Old_SKU_Index") : objSKU.getSKU_Index(newSku);
                    if (newSku_Index == "")
                    {
                        W_Language.W_MSG_Information("ไม่พบรหัสสินค้า " + newSku);
                        return;
                    }
                    // The ratio comes from the old code and its package, even when a new code is
                    // chosen. For example, a moved quantity of 3 with a ratio of 12 is stored as
                    // Total_Qty 36.
                    double ratio = objSKU.getRatio(Cell(row, "Col_Old_SKU_Index"), Cell(row, "col_Package_Index"));
                    // Both balance indexes name the same picked balance, and the old and new item
                    // status are equal, so only code and location differ between the two sides.
                    // Each line draws a fresh TransferCodeLocation_Index, Val turns an empty cell
                    // into 0, and the int cast truncates Pallet_Qty toward zero.
                    lines[i] = new CaltaZo.tb_TransferCodeLocation
                    {
                        TransferCodeLocation_Index = new WMS_STD_Formula.Sy_AutoNumber().getSys_Value("TransferCodeLocation_Index"),
                        From_LocationBalance_Index = Cell(row, "Col_LocationBalance_Index"),
                        To_LocationBalance_Index = Cell(row, "Col_LocationBalance_Index"),
                        Old_Sku_Index = Cell(row, "Col_Old_SKU_Index"),
                        New_Sku_Index = newSku_Index,
                        From_Location_Index = Cell(row, "Col_From_Location_Index"),
                        To_Location_Index = toLocation_Index,
                        Order_Index = Cell(row, "Col_Order_Index"),
                        OrderItem_Index = Cell(row, "col_OrderItem_Index"),
                        Old_ItemStatus_Index = Cell(row, "Col_ItemStatus_Index"),
                        New_ItemStatus_Index = Cell(row, "Col_ItemStatus_Index"),
                        Lot_No = Cell(row, "Col_Lot_No"),
                        Plot = Cell(row, "Col_PLot"),
                        Tag_No = Cell(row, "Col_Tag_No"),
                        Package_Index = Cell(row, "col_Package_Index"),
                        Item_Package_Index = Cell(row, "Col_Item_Package_Index"),
                        Total_Qty = Conversion.Val(Cell(row, "Col_Move_Total_Qty")) * ratio,
                        Weight = Conversion.Val(Cell(row, "Col_Weight")),
                        Volume = Conversion.Val(Cell(row, "Col_Volume")),
                        Item_Qty = Conversion.Val(Cell(row, "col_ItemQty")),
                        Price = Conversion.Val(Cell(row, "col_Price")),
                        PalletType_Index = Cell(row, "Col_PalletType_Index"),
                        Pallet_Qty = (int)Conversion.Val(Cell(row, "Col_Pallet_Qty")),
                        MfgDate = Conversions.ToDate(row.Cells["Col_Mfg_Date"].Value),
                        ExpDate = Conversions.ToDate(row.Cells["Col_Exp_Date"].Value),
                        Status = 1
                    };
                }
                // The header takes the typed number, date, customer index from the Tag, selected
                // document type and comment.
                var header = new CaltaZo.tb_TransferCode
                {
                    TransferCode_No = txtTransferCode_No.Text.Trim(),
                    TransferCode_Date = dtpTransferCode_Date.Value,
                    Customer_Index = Conversions.ToString(txtCustomer_Id.Tag),
                    DocumentType_Index = Conversions.ToString(cboDocumentType.SelectedValue),
                    Comment = txtComment.Text
                };
                var objTransaction = new CaltaZo.TransferCodeTransaction();
                _TransferCode_Index = objTransaction.SaveTransferCode(header, lines);
                // An empty index counts as a failed save. The grid and buttons stay as they were,
                // so the user can try again.
                if (_TransferCode_Index == "")
                {
                    W_Language.W_MSG_Information("ไม่สามารถบันทึกข้อมูลได้");
                    return;
                }
                // Saved lines keep their reservation when the form closes; confirm takes it off with the stock.
                for (int i = 0; i < lines.Length; i++)
                {
                    // Row i matches lines[i] because both follow grid order. A non-empty index
                    // here is what frmTransferCode_FormClosed tests to skip the row.
                    grdTransferCodeLocation.Rows[i].Cells["col_TransferCodeLocation_Index"].Value = lines[i].TransferCodeLocation_Index;
                }
                // The shown number is the one the transaction assigned, replacing whatever was
                // typed.
                txtTransferCode_No.Text = objTransaction.NewTransferCode_No;
                // Save and add are turned off so the same rows cannot be saved again or joined by
                // unsaved rows. Confirm becomes available now that _TransferCode_Index is set.
                btnSave.Enabled = false;
                btnAddItem.Enabled = false;
                btnConfirm.Enabled = true;
                W_Language.W_MSG_Information_ByIndex("1");
            }
            catch (Exception ex)
            {
                W_Language.W_MSG_Error(ex.Message);
            }
        }

        /// <summary>Moves the stock to its new code and location (TransferCodeTransaction.BalTran).</summary>
        private void btnConfirm_Click(object sender, EventArgs e)
        {
            try
            {
                // Any answer other than Yes leaves the document unconfirmed.
                if (W_Language.W_MSG_Confirm("ยืนยันการโอนสินค้า ใช่หรือไม่") != DialogResult.Yes)
                {
                    return;
                }
                // BalTran receives only the saved index, so grid edits made after saving do not
                // reach it.
                new CaltaZo.TransferCodeTransaction().BalTran(_TransferCode_Index);
                // Confirm is disabled only after BalTran returns without an exception, so the
                // stock move is not started twice from this form. If it throws, the button stays
                // enabled.
                btnConfirm.Enabled = false;
                W_Language.W_MSG_Information("ยืนยันรายการเรียบร้อยแล้ว");
            }
            catch (Exception ex)
            {
                W_Language.W_MSG_Error(ex.Message);
            }
        }

        private void btnExit_Click(object sender, EventArgs e)
        {
            // Closing raises frmTransferCode_FormClosed, which releases the reservations of
            // unsaved rows.
            Close();
        }

        private void frmTransferCode_FormClosed(object sender, FormClosedEventArgs e)
        {
            int Row = 0;

            double price = 0.0;
            string locationBalance_Index = "";
            double totalQty = 0.0;
            double itemQty = 0.0;
            double volume = 0.0;
            double weight = 0.0;

            string package_Index = "";
            string old_SKU_Index = "";
            WMS_STD_OUTB_Datalayer.PICKING objPicking_Function = default;
            double Ratio = 0.0;
            WMS_STD_Master_Datalayer.ms_SKU objSKU_NewRatio = default;
            try
            {
                // With no rows there is nothing reserved to release.
                if (grdTransferCodeLocation.RowCount == 0)
                {
                    return;
                }

                int loopTo = grdTransferCodeLocation.RowCount - 1;
                // The whole loop sits in one try block, so an exception on one row ends the loop,
                // and later rows are not released.
                for (Row = 0; Row <= loopTo; Row++)
                {
                    // Only lines with an empty col_TransferCodeLocation_Index are released,
                    // because those are the lines that were never saved. Saved lines keep their
                    // reservations. A null cell value counts as empty.
                    if ((grdTransferCodeLocation.Rows[Row].Cells["col_TransferCodeLocation_Index"].Value?.ToString() ?? "") == "")
                    {
                        objPicking_Function = new WMS_STD_OUTB_Datalayer.PICKING(WMS_STD_OUTB_Datalayer.PICKING.enmPicking_Type.PICKING);
                        locationBalance_Index = Conversions.ToString(grdTransferCodeLocation.Rows[Row].Cells["Col_LocationBalance_Index"].Value);
                        // The released amounts are the grid values that btnAddItem_Click stored
                        // from the picking dialog. Val turns empty text into 0.
                        totalQty = Conversion.Val(grdTransferCodeLocation.Rows[Row].Cells["Col_Move_Total_Qty"].Value);
                        weight = Conversion.Val(grdTransferCodeLocation.Rows[Row].Cells["Col_Weight"].Value);
                        volume = Conversion.Val(grdTransferCodeLocation.Rows[Row].Cells["Col_Volume"].Value);
                        itemQty = Conversion.Val(grdTransferCodeLocation.Rows[Row].Cells["col_ItemQty"].Value);
                        price = Conversion.Val(grdTransferCodeLocation.Rows[Row].Cells["col_Price"].Value);
                        package_Index = grdTransferCodeLocation.Rows[Row].Cells["col_Package_Index"].Value.ToString();
                        old_SKU_Index = grdTransferCodeLocation.Rows[Row].Cells["Col_Old_SKU_Index"].Value.ToString();

                        Ratio = 1d;

                        objSKU_NewRatio = new WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.SEARCH);
                        // The quantity is scaled by the same old-code package ratio that
                        // btnSave_Click uses, so the released amount matches what a save would
                        // store. For example, 3 at a ratio of 12 releases 36.
                        Ratio = objSKU_NewRatio.getRatio(old_SKU_Index, package_Index);
                        objSKU_NewRatio = null;
                        totalQty = totalQty * Ratio;

                        SqlConnection Conn = null;
                        SqlTransaction Trans = null;
                        // The reservation on the row's location balance is taken back with the
                        // scaled quantity and the row's weight, volume, item count and price. The
                        // other amount arguments are passed as zero.
                        objPicking_Function.UPDATE_RESERVLOCATIONBALANCE_TRANSACTION_TRAN(ref Conn, ref Trans, WMS_STD_OUTB_Datalayer.PICKING.enmPicking_Action.Reserve_LocationBalance, 5, Conversions.ToString(cboDocumentType.SelectedValue), "ยกเลิกจอง", locationBalance_Index, 0d, 0d, 0d, 0d, 0d, 0d, totalQty, weight, volume, itemQty, price);

                        // ปลดล๊อคจอง -> Assetlocationbalance
                        if (grdTransferCodeLocation.Rows[Row].Cells["col_AssetLocationBalance_Index"].Value is object)
                        {
                            // This runs only when the row's asset balance cell holds a non-null
                            // value. The same amounts are then taken off that asset reservation.
                            objPicking_Function.DELETE_RESERV_ASSETLOCATIONBALANCE(Conversions.ToString(grdTransferCodeLocation.Rows[Row].Cells["col_AssetLocationBalance_Index"].Value), totalQty, weight, volume, itemQty, price);
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                // An error is shown as a message, but the form still closes.
                W_Language.W_MSG_Error(ex.Message);
            }
        }

        private void frmTransferCode_KeyDown(object sender, KeyEventArgs e)
        {
            try
            {
                // Ctrl+Shift+C opens the transfer settings dialog.
                if (e.Control && e.Shift && e.KeyCode == Keys.C)
                {
                    var objCustomSetting = new WMS_STD_Formula.config_CustomSetting();
                    // The dialog opens only when the USE_WINDOWNS_CONFIG key is switched on.
                    if (objCustomSetting.getConfig_Key_USE("USE_WINDOWNS_CONFIG"))
                    {
                        var objConfig = new WMS_STD_CONFIGURATION.frmConfigTransferCode();
                        objConfig.ShowDialog();
                        // After the dialog closes, the form texts and grid column headers are
                        // reloaded in Thai for the same number 15 that the document type list
                        // uses.
                        var objW_Language = new W_Language(WMS_STD_Formula.W_Module.enmLanguage.Thai);
                        objW_Language.SwitchLanguage(this, 15);
                        objW_Language.SW_Language_Column(this, grdTransferCodeLocation, 15);
                        objW_Language = null;
                    }
                }
            }
            catch (Exception ex)
            {
                W_Language.W_MSG_Error(ex.Message);
            }
        }
    }
}
