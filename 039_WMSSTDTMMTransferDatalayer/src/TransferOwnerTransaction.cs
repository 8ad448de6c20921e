/*
 * Reads transfer-code and borrow records and resets a sales-order or packing header's status
 * inside a caller's transaction, on top of the inherited SQL Server helper. The three lookup
 * methods share one pattern: set SetSQLString, call connectDB, fill through EXEC_DataAdapter, copy
 * GetDataTable into _dataTable, and disconnect in finally. Callers read their results from
 * _dataTable afterwards. UpdatePlanDocument_Status instead runs on the inherited SQLServerCommand
 * and DataAdapter bound to the supplied transaction, then writes the new status through
 * SetSQLString and EXEC_Command.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using WMS_SM_Formula;

namespace WMS_STD_TMM_Transfer_Datalayer
{
	public partial class TransferOwnerTransaction : DBType_SQLServer
	{
		public enum enuOperation_Type
		{
			ADDNEW,
			UPDATE,
			DELETE,
			SEARCH,
			NULL
		}

		/// <summary>
		/// The explicit values are the process ids handled by UpdatePlanDocument_Status; Reserve
		/// has no case there, so passing it changes nothing.
		/// </summary>
		private enum Withdraw_Document
		{
			SO = 10,
			Packing = 7,
			Reserve = 17,
			Transport = 25
		}

		/// <summary>
		/// Sums withdrawn and total quantity over the document's items and sets the header Status
		/// to 2 when nothing is withdrawn, or 6 when some is. For example, 0 of 10 gives 2 and 4 of
		/// 10 gives 6. When withdrawn exceeds total, no update runs.
		/// </summary>
		private void UpdatePlanDocument_Status(string PlanDocument_Index, Withdraw_Document Process_Id, SqlTransaction myTrans)
		{
			var withdrawnQty = 0.0;
			var totalQty = 0.0;
			string sql_status = "";
			// The UPDATE statements embed the index inside a quoted literal, so single quotes are
			// doubled; a null index becomes an empty string.
			string escapedIndex = (PlanDocument_Index ?? "").Replace("'", "''");
			try
			{
				switch (Process_Id)
				{
					case Withdraw_Document.SO:
						sql_status = " SELECT SUM(Qty_Withdraw) as Qty_Withdraw ,SUM(Total_Qty) as Total_Qty";
						sql_status += " FROM tb_SalesOrderItem  ";
						sql_status += " WHERE SalesOrder_Index =@PlanDocument_Index";
						SQLServerCommand.Parameters.Clear();
						// The SELECT passes the index as a parameter declared VarChar with size
						// 13, unlike the UPDATEs, which use the escaped string.
						SQLServerCommand.Parameters.Add("@PlanDocument_Index", SqlDbType.VarChar, 13).Value = PlanDocument_Index;
						SQLServerCommand.Connection = Connection;
						SQLServerCommand.Transaction = myTrans;
						SQLServerCommand.CommandText = sql_status;
						SQLServerCommand.CommandTimeout = 0;
						// SqlClient requires every command on a connection with a pending
						// transaction to carry that transaction, so both the command and the
						// adapter's select command are bound to myTrans.
						DataAdapter.SelectCommand = SQLServerCommand;
						DataAdapter.SelectCommand.Transaction = myTrans;
						var tbso = new DataSet();
						DataAdapter.Fill(tbso, "tbso");
						// An aggregate without GROUP BY returns one row even when no items match.
						// Its NULL sums become empty strings, Conversion.Val reads them as 0, and
						// the header then gets Status 2.
						if (tbso.Tables["tbso"].Rows.Count != 0)
						{
							withdrawnQty = Conversion.Val(tbso.Tables["tbso"].Rows[0]["Qty_Withdraw"].ToString());
							totalQty = Conversion.Val(tbso.Tables["tbso"].Rows[0]["Total_Qty"].ToString());
							if (withdrawnQty == 0.0)
							{
								sql_status = " UPDATE  tb_SalesOrder";
								sql_status += " SET Status = 2  ";
								sql_status = sql_status + " WHERE SalesOrder_Index ='" + escapedIndex + "'";
								SetSQLString = sql_status;
								SetCommandType = enuCommandType.CommandType_Text;
								SetEXEC_TYPE = EXEC.EXEC_NonQuery;
								EXEC_Command();
							}
							else if (withdrawnQty <= totalQty)
							{
								sql_status = " UPDATE  tb_SalesOrder";
								sql_status += " SET Status = 6  ";
								sql_status = sql_status + " WHERE SalesOrder_Index='" + escapedIndex + "'";
								SetSQLString = sql_status;
								SetCommandType = enuCommandType.CommandType_Text;
								SetEXEC_TYPE = EXEC.EXEC_NonQuery;
								EXEC_Command();
							}
						}

						break;
					case Withdraw_Document.Packing:
						// isnull turns the sums for a packing with no items into 0 directly rather
						// than NULL.
						sql_status = " SELECT isnull(SUM(Qty_Withdraw),0) as Qty_Withdraw ,isnull(SUM(Qty),0) as Total_Qty";
						sql_status += " FROM tb_PackingItem  ";
						sql_status += " WHERE Packing_Index =@PlanDocument_Index";
						SQLServerCommand.Parameters.Clear();
						SQLServerCommand.Parameters.Add("@PlanDocument_Index", SqlDbType.VarChar, 13).Value = PlanDocument_Index;
						SQLServerCommand.Connection = Connection;
						SQLServerCommand.Transaction = myTrans;
						SQLServerCommand.CommandText = sql_status;
						SQLServerCommand.CommandTimeout = 0;
						DataAdapter.SelectCommand = SQLServerCommand;
						DataAdapter.SelectCommand.Transaction = myTrans;
						var tbpack = new DataSet();
						DataAdapter.Fill(tbpack, "tbpack");
						if (tbpack.Tables["tbpack"].Rows.Count != 0)
						{
							withdrawnQty = Conversion.Val(tbpack.Tables["tbpack"].Rows[0]["Qty_Withdraw"].ToString());
							totalQty = Conversion.Val(tbpack.Tables["tbpack"].Rows[0]["Total_Qty"].ToString());
							if (withdrawnQty == 0.0)
							{
								sql_status = " UPDATE  tb_Packing";
								sql_status += " SET Status = 2  ";
								sql_status = sql_status + " WHERE Packing_Index ='" + escapedIndex + "'";
								SetSQLString = sql_status;
								SetCommandType = enuCommandType.CommandType_Text;
								SetEXEC_TYPE = EXEC.EXEC_NonQuery;
								EXEC_Command();
							}
							else if (withdrawnQty < totalQty)
							{
								sql_status = " UPDATE  tb_Packing";
								sql_status += " SET Status = 6  ";
								sql_status = sql_status + " WHERE Packing_Index ='" + escapedIndex + "'";
								SetSQLString = sql_status;
								SetCommandType = enuCommandType.CommandType_Text;
								SetEXEC_TYPE = EXEC.EXEC_NonQuery;
								EXEC_Command();
							}
						}

						break;
					// Transport reads and updates the sales-order tables with the same rules as
					// the SO case.
					case Withdraw_Document.Transport:
						sql_status = " SELECT SUM(Qty_Withdraw) as Qty_Withdraw ,SUM(Total_Qty) as Total_Qty";
						sql_status += " FROM tb_SalesOrderItem  ";
						sql_status += " WHERE SalesOrder_Index =@PlanDocument_Index";
						SQLServerCommand.Parameters.Clear();
						SQLServerCommand.Parameters.Add("@PlanDocument_Index", SqlDbType.VarChar, 13).Value = PlanDocument_Index;
						SQLServerCommand.Connection = Connection;
						SQLServerCommand.Transaction = myTrans;
						SQLServerCommand.CommandText = sql_status;
						SQLServerCommand.CommandTimeout = 0;
						DataAdapter.SelectCommand = SQLServerCommand;
						DataAdapter.SelectCommand.Transaction = myTrans;
						var tbso1 = new DataSet();
						DataAdapter.Fill(tbso1, "tbso");
						if (tbso1.Tables["tbso"].Rows.Count != 0)
						{
							withdrawnQty = Conversion.Val(tbso1.Tables["tbso"].Rows[0]["Qty_Withdraw"].ToString());
							totalQty = Conversion.Val(tbso1.Tables["tbso"].Rows[0]["Total_Qty"].ToString());
							if (withdrawnQty == 0.0)
							{
								sql_status = " UPDATE  tb_SalesOrder";
								sql_status += " SET Status = 2  ";
								sql_status = sql_status + " WHERE SalesOrder_Index ='" + escapedIndex + "'";
								SetSQLString = sql_status;
								SetCommandType = enuCommandType.CommandType_Text;
								SetEXEC_TYPE = EXEC.EXEC_NonQuery;
								EXEC_Command();
							}
							else if (withdrawnQty <= totalQty)
							{
								sql_status = " UPDATE  tb_SalesOrder";
								sql_status += " SET Status = 6  ";
								sql_status = sql_status + " WHERE SalesOrder_Index='" + escapedIndex + "'";
								SetSQLString = sql_status;
								SetCommandType = enuCommandType.CommandType_Text;
								SetEXEC_TYPE = EXEC.EXEC_NonQuery;
								EXEC_Command();
							}
						}

						break;
				}
			}
			catch (Exception ex)
			{
				// Records the exception for the Visual Basic Err object before rethrowing it to
				// the caller, who owns the transaction.
				ProjectData.SetProjectError(ex);
				throw ex;
			}
		}

		/// <summary>
		/// Loads the transfer code joined to its customer into _dataTable. Because of the inner
		/// join, a code whose Customer_Index has no ms_Customer row returns no rows.
		/// </summary>
		public void GetTransferCodeHeader(string TransferCode_Index)
		{
			try
			{
				string strCommand = "";

				strCommand = " select * from tb_TransferCode INNER JOIN  ms_Customer ON";
				strCommand += " ms_Customer.Customer_Index = tb_TransferCode.Customer_Index ";
				strCommand = strCommand + " WHERE TransferCode_Index ='" + (TransferCode_Index ?? "").Replace("'", "''") + "' ";
				SetSQLString = strCommand;
				connectDB();
				EXEC_DataAdapter();
				this._dataTable = GetDataTable;
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				throw ex;
			}
			finally
			{
				// Runs on success or failure, so the connection opened by connectDB is always
				// released.
				disconnectDB();
			}
		}

		/// <summary>
		/// Lists transfer codes in status 1 or 2 with one row per location that still has quantity
		/// outstanding. For example, Total_Qty 10 and Return_Qty 3 give Remain_Qty 7, and a fully
		/// returned location is excluded.
		/// </summary>
		public void GetDataTransferCode(string pstrWhere)
		{
			try
			{
				string strSQL = "";
				strSQL += "  SELECT   tb_TransferCode.TransferCode_Index, tb_TransferCode.TransferCode_No, tb_TransferCode.TransferCode_Date, tb_TransferCode.Ref_No1, tb_TransferCode.add_by";
				strSQL += "    ,ms_DocumentType.DocumentType_Index, ms_DocumentType.Description as Document_Des";
				strSQL += "    ,tb_TransferCode.Str1,tb_TransferCode.Comment";
				strSQL += "    ,tb_TransferCode.TransferCode_Name,tb_TransferCode.ExpectedReturn_Date";
				strSQL += "    , ms_Department.Department_index , ms_Department.Description as Department_des";
				strSQL += "    ,tb_TransferCodeLocation.Total_Qty - tb_TransferCodeLocation.Return_Qty As Remain_Qty";
				strSQL += "    ,tb_TransferCodeLocation.TransferCodeLocation_Index";
				strSQL += " FROM    tb_TransferCode INNER JOIN ms_DocumentType on  tb_TransferCode.DocumentType_Index = ms_DocumentType.DocumentType_Index ";
				strSQL += "         INNER JOIN ms_Department ON tb_TransferCode.Department_index = ms_Department.Department_index";
				strSQL += " \t    INNER JOIN tb_TransferCodeLocation ON \ttb_TransferCode.TransferCode_Index = tb_TransferCodeLocation.TransferCode_Index";
				strSQL += " WHERE tb_TransferCode.Status IN (1,2) AND tb_TransferCodeLocation.Total_Qty - tb_TransferCodeLocation.Return_Qty > 0";
				// pstrWhere is appended verbatim after an existing WHERE clause, so it must be
				// empty or begin with a connector such as " AND".
				SetSQLString = strSQL + pstrWhere;
				connectDB();
				EXEC_DataAdapter();
				this._dataTable = GetDataTable;
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				throw ex;
			}
			finally
			{
				disconnectDB();
			}
		}

		/// <summary>
		/// Loads borrow lines whose header is in status 2 or 3 and whose returned quantity differs
		/// from the total into _dataTable. pstrWhere is appended after the fixed WHERE clause, so
		/// it must start with " AND" or be empty.
		/// </summary>
		public void CheckDuplicateBorrow(string pstrWhere)
		{
			try
			{
				string strSQL = "";
				strSQL = "  SELECT * FROM tb_Borrow B INNER JOIN tb_BorrowLocation BL ON B.Borrow_Index = BL.Borrow_Index ";
				strSQL += " WHERE BL.Total_Qty <> BL.Return_Qty AND B.Status IN (2,3)";
				SetSQLString = strSQL + pstrWhere;
				connectDB();
				EXEC_DataAdapter();
				this._dataTable = GetDataTable;
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				throw ex;
			}
			finally
			{
				disconnectDB();
			}
		}
	}
}
