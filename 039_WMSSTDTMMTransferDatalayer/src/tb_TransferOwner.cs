/*
 * Carries one header row as plain settable properties with no checks or logic. Each string starts
 * as an empty string, so none is null until a caller assigns null, and the five numeric fields
 * start at 0.
 */
using System;

namespace WMS_STD_TMM_Transfer_Datalayer
{
	// Header of a transfer-of-ownership document (table tb_TransferOwner): the stock stays where it is
	// and passes from Customer_Index to New_Customer_Index.
	public class tb_TransferOwner
	{
		public string TransferOwner_Index { get; set; } = "";
		public string TransferOwner_No { get; set; } = "";
		/// <summary>
		/// With no initializer, a header built without setting this date carries DateTime.MinValue.
		/// </summary>
		public DateTime TransferOwner_Date { get; set; }
		public string Customer_Index { get; set; } = "";
		public string New_Customer_Index { get; set; } = "";
		public string DocumentType_Index { get; set; } = "";
		public string Times { get; set; } = "";
		public string Ref_No1 { get; set; } = "";
		public string Ref_No2 { get; set; } = "";
		public string Comment { get; set; } = "";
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
