using System.Data;

namespace WMS_STD_TMM_Transfer_Datalayer
{
	// The rows read by GetTransferCodeHeader, GetDataTransferCode and CheckDuplicateBorrow.
	public partial class TransferOwnerTransaction
	{
		private DataTable _dataTable = new DataTable();

		public DataTable DataTable
		{
			get { return _dataTable; }
		}
	}
}
