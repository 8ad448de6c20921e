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

        private void frmTransferCode_FormClosed(object sender, FormClosedEventArgs e)
        {
            int Row = 0;

            double Receipt_Qty = 0.0;
            string Destination_DocumentDetail_LocationBalance = "";
            double Destination_Length = 0.0;
            double Destination_Width = 0.0;
            double Destination_Height = 0.0;
            double Destination_Weight = 0.0;

            string Pack_Code = "";
            string old_SKU_Index = "";
            WMS_STD_OUTB_Datalayer.PICKING objPicking_Function = default;
            double Ratio = 0.0;
            WMS_STD_Master_Datalayer.ms_SKU objSKU_NewRatio = default;
            try
            {
                // An empty grid has nothing to release, so closing the form does no database work.
                if (grdTransferCodeLocation.RowCount == 0)
                {
                    return;
                }

                int loopTo = grdTransferCodeLocation.RowCount - 1;
                for (Row = 0; Row <= loopTo; Row++)
                {
                    // Only lines with an empty col_TransferCodeLocation_Index are released,
                    // because those are the lines that were never saved. Saved lines keep their
                    // reservations. A null cell value throws here and ends the loop for the rows
                    // after it.
                    if ((grdTransferCodeLocation.Rows[Row].Cells["col_TransferCodeLocation_Index"].Value.ToString() ?? "") == "")
                    {
                        objPicking_Function = new WMS_STD_OUTB_Datalayer.PICKING(WMS_STD_OUTB_Datalayer.PICKING.enmPicking_Type.PICKING);
                        Destination_DocumentDetail_LocationBalance = Conversions.ToString(grdTransferCodeLocation.Rows[Row].Cells["Col_LocationBalance_Index"].Value);
                        Destination_Length = Conversion.Val(grdTransferCodeLocation.Rows[Row].Cells["Col_Move_Total_Qty"].Value);
                        Destination_Weight = Conversion.Val(grdTransferCodeLocation.Rows[Row].Cells["Col_Weight"].Value);
                        Destination_Height = Conversion.Val(grdTransferCodeLocation.Rows[Row].Cells["Col_Volume"].Value);
                        // Ratio starts at 1, but getRatio overwrites it at once, so the pack ratio
                        // always comes from ms_SKU and the 1 is only a starting value.
                        Destination_Width = Conversion.Val(grdTransferCodeLocation.Rows[Row].Cells["col_ItemQty"].Value);
                        Receipt_Qty = Conversion.Val(grdTransferCodeLocation.Rows[Row].Cells["col_Price"].Value);
                        Pack_Code = grdTransferCodeLocation.Rows[Row].Cells["col_Package_Index"].Value.ToString();
                        old_SKU_Index = grdTransferCodeLocation.Rows[Row].Cells["Col_Old_SKU_Index"].Value.ToString();

                        Ratio = 1d;

                        objSKU_NewRatio = new WMS_STD_Master_Datalayer.ms_SKU(WMS_STD_Master_Datalayer.ms_SKU.enuOperation_Type.SEARCH);
                        Ratio = objSKU_NewRatio.getRatio(old_SKU_Index, Pack_Code);
                        objSKU_NewRatio = null;
                        // Col_Move_Total_Qty is held in the line's pack unit, so it is multiplied
                        // by the pack ratio before the release. For example, 3 packs at a ratio of
                        // 12 release 36.
                        Destination_Length = Destination_Length * Ratio;

                        // Conn and Trans are passed in as null, so
                        // UPDATE_RESERVLOCATIONBALANCE_TRANSACTION_TRAN works without a caller's
                        // transaction. The asset release below is a separate call, so if it fails,
                        // the location release that ran before it is not rolled back.
                        SqlConnection Conn = null;
                        SqlTransaction Trans = null;
                        objPicking_Function.UPDATE_RESERVLOCATIONBALANCE_TRANSACTION_TRAN(ref Conn, ref Trans, WMS_STD_OUTB_Datalayer.PICKING.enmPicking_Action.Reserve_LocationBalance, 5, Conversions.ToString(cboDocumentType.SelectedValue), "ยกเลิกจอง", Destination_DocumentDetail_LocationBalance, 0d, 0d, 0d, 0d, 0d, 0d, Destination_Length, Destination_Weight, Destination_Height, Destination_Width, Receipt_Qty);

                        // ปลดล๊อคจอง -> Assetlocationbalance
                        if (grdTransferCodeLocation.Rows[Row].Cells["col_AssetLocationBalance_Index"].Value is object)
                        {
                            string destination_DOCUMENT_DETAIL_ASSETLOCATIONBALANCE = Conversions.ToString(grdTransferCodeLocation.Rows[Row].Cells["col_AssetLocationBalance_Index"].Value);
                            objPicking_Function.DELETE_RESERV_ASSETLOCATIONBALANCE(destination_DOCUMENT_DETAIL_ASSETLOCATIONBALANCE, Destination_Length, Destination_Weight, Destination_Height, Destination_Width, Receipt_Qty);
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                W_Language.W_MSG_Error(ex.Message);
            }
        }

        private void frmTransferCode_KeyDown(object sender, KeyEventArgs e)
        {
            try
            {
                // Ctrl+Shift+C opens the settings window, but only when USE_WINDOWNS_CONFIG is
                // turned on.
                if (e.Control && e.Shift && e.KeyCode == Keys.C)
                {
                    var objCustomSetting = new WMS_STD_Formula.config_CustomSetting();
                    if (objCustomSetting.getConfig_Key_USE("USE_WINDOWNS_CONFIG"))
                    {
                        var objConfig = new WMS_STD_CONFIGURATION.frmConfigTransferCode();
                        objConfig.ShowDialog();
                        // After the settings dialog closes, the form labels and the grid column
                        // headers are set to the language again with the same value 15.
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
