/*
 * Carries one line's values as plain settable properties with no logic of its own. Strings start
 * empty rather than null, numbers start at 0, flags at false and dates at DateTime.MinValue.
 */
using System;

namespace WMS_STD_TMM_Transfer_Datalayer
{
	// One line of a transfer-of-ownership document (table tb_TransferOwnerLocation): the location balance
	// moved, with its SKU, status, location and the plan document line it serves.
	public class tb_TransferOwnerLocation_Update
	{
		public string TransferOwnerLocation_Index { get; set; } = "";
		/// <summary>
		/// The Old_/New_ and From_/To_ pairs, and Plot with new_Plot, are independent properties;
		/// nothing here requires the two sides to differ or copies one into the other.
		/// </summary>
		public string From_LocationBalance_Index { get; set; } = "";
		public string To_LocationBalance_Index { get; set; } = "";
		public string AssetLocationBalance_Index { get; set; } = "";
		public string Old_Sku_Index { get; set; } = "";
		public string New_Sku_Index { get; set; } = "";
		public string Package_Index { get; set; } = "";
		public string Item_Package_Index { get; set; } = "";
		public string Order_Index { get; set; } = "";
		public string OrderItem_Index { get; set; } = "";
		public string Old_ItemStatus_Index { get; set; } = "";
		public string New_ItemStatus_Index { get; set; } = "";
		public string From_Location_Index { get; set; } = "";
		public string To_Location_Index { get; set; } = "";
		public string Lot_No { get; set; } = "";
		public string Plot { get; set; } = "";
		public string new_Plot { get; set; } = "";
		public string Tag_No { get; set; } = "";
		public string TAG_Index { get; set; } = "";
		public string Serial_No { get; set; } = "";
		public string Asset_No { get; set; } = "";
		public string Pallet_No { get; set; } = "";
		public string PalletType_Index { get; set; } = "";
		/// <summary>
		/// Pallet_Qty is an int while the quantities and measures below are doubles, so it holds
		/// whole pallet counts only.
		/// </summary>
		public int Pallet_Qty { get; set; }
		public double Total_Qty { get; set; }
		public double Item_Qty { get; set; }
		public double Weight { get; set; }
		public double Volume { get; set; }
		public double Price { get; set; }
		public DateTime MfgDate { get; set; }
		public DateTime ExpDate { get; set; }
		/// <summary>
		/// These flags are independent of MfgDate and ExpDate; an unset date stays
		/// DateTime.MinValue whatever its flag says.
		/// </summary>
		public bool IsMfg_Date { get; set; }
		public bool IsExp_Date { get; set; }
		/// <summary>
		/// Status and Plan_Process are plain ints with no range enforced here, and both start at 0.
		/// </summary>
		public int Status { get; set; }
		public int Plan_Process { get; set; }
		public string DocumentPlan_Index { get; set; } = "";
		public string DocumentPlan_No { get; set; } = "";
		public string DocumentPlanItem_Index { get; set; } = "";
		public string ERP_LOCATION { get; set; } = "";
		public string Str1 { get; set; } = "";
		public string Str2 { get; set; } = "";
		public string Str3 { get; set; } = "";
		public string Str4 { get; set; } = "";
		public string Str5 { get; set; } = "";
		public double Flo1 { get; set; }
		public double Flo2 { get; set; }
		public double Flo3 { get; set; }
		public double Flo4 { get; set; }
		public double Flo5 { get; set; }
	}
}
