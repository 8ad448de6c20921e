namespace WMS_OP_Barcode
{
	// The barcode record type part 004's frmDeposit_WMS imports (Imports WMS_OP_Barcode.clsBarcodeRecord); it calls none of its members.
	public class clsBarcodeRecord
	{
	}
}
