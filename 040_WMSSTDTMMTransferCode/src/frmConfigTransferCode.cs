/*
 * Load fills the two grids from the config tables, the user edits them in place, and Save writes
 * back only the modified rows in one SQL Server transaction through DBType_SQLServer. The grids'
 * DataSource tables are the shared state: Load binds them, editing changes their row states, and
 * SaveConfig reads those states and accepts the changes after commit. Errors from loading or
 * saving are shown through W_Language and are not thrown out of the form.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Windows.Forms;
using WMS_SM_Formula;

namespace WMS_STD_CONFIGURATION
{
	// The transfer-code module's settings dialog (Ctrl+Shift+C on frmTransferCode): the captions of frmTransferCode
	// (config_txtField) and the header texts, visibility and order of its lines grid (config_DataGridColumn). The
	// caller applies them again once the dialog closes.
	public class frmConfigTransferCode : Form
	{
		/// <summary>
		/// These names pick the rows Load reads, so they must equal the Name of the form and of the
		/// grid whose settings are edited.
		/// </summary>
		public const string Config_Form_Name = "frmTransferCode";
		public const string Config_Grid_Name = "grdTransferCodeLocation";

		internal DataGridView grdCaption;
		internal DataGridView grdColumn;
		internal Button btnSave;
		internal Button btnExit;

		public frmConfigTransferCode()
		{
			InitializeComponent();
		}

		private void InitializeComponent()
		{
			grdCaption = new DataGridView();
			grdColumn = new DataGridView();
			btnSave = new Button();
			btnExit = new Button();
			var splitter = new SplitContainer();
			var buttons = new FlowLayoutPanel();
			((System.ComponentModel.ISupportInitialize)grdCaption).BeginInit();
			((System.ComponentModel.ISupportInitialize)grdColumn).BeginInit();
			SuspendLayout();

			foreach (var grid in new[] { grdCaption, grdColumn })
			{
				grid.Dock = DockStyle.Fill;
				grid.AllowUserToAddRows = false;
				grid.AllowUserToDeleteRows = false;
			}
			grdCaption.Name = "grdCaption";
			grdColumn.Name = "grdColumn";
			splitter.Dock = DockStyle.Fill;
			splitter.Orientation = Orientation.Horizontal;
			splitter.Panel1.Controls.Add(grdCaption);
			splitter.Panel2.Controls.Add(grdColumn);

			btnSave.Name = "btnSave";
			btnSave.Text = "Save";
			btnSave.Click += btnSave_Click;
			btnExit.Name = "btnExit";
			btnExit.Text = "Exit";
			btnExit.Click += btnExit_Click;
			buttons.Dock = DockStyle.Bottom;
			buttons.FlowDirection = FlowDirection.RightToLeft;
			buttons.Height = 36;
			buttons.Controls.Add(btnExit);
			buttons.Controls.Add(btnSave);

			ClientSize = new System.Drawing.Size(640, 480);
			Controls.Add(splitter);
			Controls.Add(buttons);
			Name = "frmConfigTransferCode";
			StartPosition = FormStartPosition.CenterParent;
			Text = "Transfer Code Configuration";
			Load += frmConfigTransferCode_Load;
			((System.ComponentModel.ISupportInitialize)grdCaption).EndInit();
			((System.ComponentModel.ISupportInitialize)grdColumn).EndInit();
			ResumeLayout(false);
		}

		private void frmConfigTransferCode_Load(object sender, EventArgs e)
		{
			try
			{
				var objConfig = new config_txtfile();
				objConfig.LoadTextField(Config_Form_Name);
				grdCaption.DataSource = objConfig.GetDataTable;
				objConfig = new config_txtfile();
				objConfig.Loadconfig_DataGridColumn(Config_Form_Name, Config_Grid_Name);
				grdColumn.DataSource = objConfig.GetDataTable;
				// The keys identify the rows; only captions, visibility and order are edited.
				foreach (string key in new[] { "control_txt", "field_name", "Process_Id" })
					if (grdCaption.Columns.Contains(key)) grdCaption.Columns[key].ReadOnly = true;
				foreach (string key in new[] { "Form_Name", "DataGrid_Name", "Column_Name", "Process_Id" })
					if (grdColumn.Columns.Contains(key)) grdColumn.Columns[key].ReadOnly = true;
			}
			catch (Exception ex)
			{
				W_Language.W_MSG_Error(ex.Message);
			}
		}

		// Writes the edited rows back; the rows stay as they were when any of them fails.
		public void SaveConfig(DataTable dtCaption, DataTable dtColumn)
		{
			var db = new DBType_SQLServer();
			db.connectDB();
			// The shared command is enlisted in the transaction before any UPDATE, because
			// SqlClient refuses to run a command on a connection with a pending transaction unless
			// the command's Transaction is set.
			SqlTransaction trans = db.Connection.BeginTransaction();
			db.SQLServerCommand.Transaction = trans;
			try
			{
				foreach (DataRow row in dtCaption.Rows)
				{
					// Unchanged rows are skipped, and since both grids forbid adding and deleting
					// rows, only edited rows reach the UPDATE.
					if (row.RowState != DataRowState.Modified) continue;
					// The same command is reused for every row, so the previous row's parameters
					// are cleared before the new ones are added.
					db.SQLServerCommand.Parameters.Clear();
					db.SQLServerCommand.Parameters.Add("@control_name_th", SqlDbType.NVarChar, 500).Value = row["control_name_th"];
					db.SQLServerCommand.Parameters.Add("@control_name_eng", SqlDbType.NVarChar, 500).Value = row["control_name_eng"];
					db.SQLServerCommand.Parameters.Add("@control_txt", SqlDbType.VarChar, 500).Value = row["control_txt"];
					db.SQLServerCommand.Parameters.Add("@field_name", SqlDbType.VarChar, 500).Value = row["field_name"];
					db.SetSQLString = " UPDATE config_txtField SET control_name_th = @control_name_th, control_name_eng = @control_name_eng " +
					                  " WHERE control_txt = @control_txt AND field_name = @field_name ";
					db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery;
					db.EXEC_Command();
				}
				foreach (DataRow row in dtColumn.Rows)
				{
					if (row.RowState != DataRowState.Modified) continue;
					db.SQLServerCommand.Parameters.Clear();
					db.SQLServerCommand.Parameters.Add("@Column_Text_Th", SqlDbType.NVarChar, 200).Value = row["Column_Text_Th"];
					db.SQLServerCommand.Parameters.Add("@Column_Text_Eng", SqlDbType.NVarChar, 200).Value = row["Column_Text_Eng"];
					db.SQLServerCommand.Parameters.Add("@IsUse", SqlDbType.Bit).Value = row["IsUse"];
					db.SQLServerCommand.Parameters.Add("@Seq", SqlDbType.Int).Value = row["Seq"];
					db.SQLServerCommand.Parameters.Add("@Form_Name", SqlDbType.VarChar, 200).Value = row["Form_Name"];
					db.SQLServerCommand.Parameters.Add("@DataGrid_Name", SqlDbType.VarChar, 200).Value = row["DataGrid_Name"];
					db.SQLServerCommand.Parameters.Add("@Column_Name", SqlDbType.VarChar, 200).Value = row["Column_Name"];
					db.SetSQLString = " UPDATE config_DataGridColumn SET Column_Text_Th = @Column_Text_Th, Column_Text_Eng = @Column_Text_Eng, IsUse = @IsUse, Seq = @Seq " +
					                  " WHERE Form_Name = @Form_Name AND DataGrid_Name = @DataGrid_Name AND Column_Name = @Column_Name ";
					db.SetEXEC_TYPE = DBType_SQLServer.EXEC.NonQuery;
					db.EXEC_Command();
				}
				// AcceptChanges runs only after Commit. After a failure the rows keep RowState
				// Modified, so the next Save sends them again; after success they become Unchanged
				// and are not resent.
				trans.Commit();
				dtCaption.AcceptChanges();
				dtColumn.AcceptChanges();
			}
			catch
			{
				// The rethrow lets btnSave_Click report the error.
				trans.Rollback();
				throw;
			}
			finally
			{
				db.disconnectDB();
			}
		}

		private void btnSave_Click(object sender, EventArgs e)
		{
			try
			{
				// EndEdit ends the edit of the current cell, so a value still being typed is
				// pushed to the bound table before SaveConfig reads the row states.
				grdCaption.EndEdit();
				grdColumn.EndEdit();
				// If Load failed, DataSource is null and SaveConfig throws inside its transaction,
				// which rolls back; the catch below then shows the message.
				SaveConfig((DataTable)grdCaption.DataSource, (DataTable)grdColumn.DataSource);
				W_Language.W_MSG_Information_ByIndex("1");
			}
			catch (Exception ex)
			{
				W_Language.W_MSG_Error(ex.Message);
			}
		}

		private void btnExit_Click(object sender, EventArgs e)
		{
			Close();
		}
	}
}
