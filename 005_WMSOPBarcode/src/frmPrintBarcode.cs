/*
 * Shows a Windows Forms screen for printing barcode labels. The user pages through SKU records,
 * ticks some of them into a second grid with a label count for each, then prints those labels
 * through the BarTender automation library. Load, search, clear, paging and page-size events all
 * go through ShowGrdSKU. ShowGrdSKU asks ms_SKU for a row total, lets Calculate_Paging turn
 * txtPageIndex and cboRowPerPage into the gintRowStart/gintRowEnd range, loads that page, and
 * re-ticks rows already listed in grdListOfSelectedSKU. Ticking or unticking the first grid column
 * adds or removes rows in the selected grid through AddRemoveData. btnPrint_Click picks a printer,
 * opens the template named in configuration, and prints one label per counted copy of each
 * selected row.
 */
using BarTender;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.CodeDom.Compiler;
using System.Collections;
using System.ComponentModel;
using System.Configuration;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.Drawing.Printing;
using System.Runtime.CompilerServices;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using WMS_OP_Barcode.My.Resources;
using GarteMex;
using WMS_SM_Formula;

namespace WMS_OP_Barcode
{
	[DesignerGenerated]
	public class frmPrintBarcode : Form
	{
		private IContainer components;

		[AccessedThroughProperty("gbSearch")]
		private GroupBox _gbSearch;

		[AccessedThroughProperty("chkBOMOnly")]
		private CheckBox _chkBOMOnly;

		[AccessedThroughProperty("btnClear_Search")]
		private Button _btnClear_Search;

		[AccessedThroughProperty("btnSearch")]
		private Button _btnSearch;

		[AccessedThroughProperty("cbSearchSelectLang")]
		private ComboBox _cbSearchSelectLang;

		[AccessedThroughProperty("cbOperator")]
		private ComboBox _cbOperator;

		[AccessedThroughProperty("txtSearchPackage")]
		private TextBox _txtSearchPackage;

		[AccessedThroughProperty("txtSearchSKUName")]
		private TextBox _txtSearchSKUName;

		[AccessedThroughProperty("txtSearchProductID")]
		private TextBox _txtSearchProductID;

		[AccessedThroughProperty("lbSearchPackage")]
		private Label _lbSearchPackage;

		[AccessedThroughProperty("lbSearchProduct")]
		private Label _lbSearchProduct;

		[AccessedThroughProperty("lbSearchProductID")]
		private Label _lbSearchProductID;

		[AccessedThroughProperty("txtSearchUnitWeight")]
		private TextBox _txtSearchUnitWeight;

		[AccessedThroughProperty("lbSearchUnitWeight")]
		private Label _lbSearchUnitWeight;

		[AccessedThroughProperty("txtSearchSize")]
		private TextBox _txtSearchSize;

		[AccessedThroughProperty("lblSearchSize")]
		private Label _lblSearchSize;

		[AccessedThroughProperty("txtSearchSKUID")]
		private TextBox _txtSearchSKUID;

		[AccessedThroughProperty("lblSerchSKUID")]
		private Label _lblSerchSKUID;

		[AccessedThroughProperty("grbPageEng")]
		private GroupBox _grbPageEng;

		[AccessedThroughProperty("txtTotalPage")]
		private TextBox _txtTotalPage;

		[AccessedThroughProperty("txtPageIndex")]
		private TextBox _txtPageIndex;

		[AccessedThroughProperty("lblSplit")]
		private Label _lblSplit;

		[AccessedThroughProperty("btnPageLast")]
		private Button _btnPageLast;

		[AccessedThroughProperty("btnPageNext")]
		private Button _btnPageNext;

		[AccessedThroughProperty("btnPagePrev")]
		private Button _btnPagePrev;

		[AccessedThroughProperty("btnPageFirst")]
		private Button _btnPageFirst;

		[AccessedThroughProperty("lblRowPage")]
		private Label _lblRowPage;

		[AccessedThroughProperty("cboRowPerPage")]
		private ComboBox _cboRowPerPage;

		[AccessedThroughProperty("txtRowCount")]
		private TextBox _txtRowCount;

		[AccessedThroughProperty("lblrow")]
		private Label _lblrow;

		[AccessedThroughProperty("lbltotal")]
		private Label _lbltotal;

		[AccessedThroughProperty("btnExit")]
		private Button _btnExit;

		[AccessedThroughProperty("grdSKU")]
		private DataGridView _grdSKU;

		[AccessedThroughProperty("grdListOfSelectedSKU")]
		private DataGridView _grdListOfSelectedSKU;

		[AccessedThroughProperty("btnPrint")]
		private Button _btnPrint;

		[AccessedThroughProperty("GroupBox1")]
		private GroupBox _GroupBox1;

		[AccessedThroughProperty("GroupBox2")]
		private GroupBox _GroupBox2;

		[AccessedThroughProperty("txtSearchKey")]
		private TextBox _txtSearchKey;

		[AccessedThroughProperty("cboSearch")]
		private ComboBox _cboSearch;

		[AccessedThroughProperty("lblSearchfrom")]
		private Label _lblSearchfrom;

		[AccessedThroughProperty("col_NO")]
		private DataGridViewTextBoxColumn _col_NO;

		[AccessedThroughProperty("col_SKU_Index")]
		private DataGridViewTextBoxColumn _col_SKU_Index;

		[AccessedThroughProperty("col_Selected_Barcode")]
		private DataGridViewTextBoxColumn _col_Selected_Barcode;

		[AccessedThroughProperty("col_Product_Name")]
		private DataGridViewTextBoxColumn _col_Product_Name;

		[AccessedThroughProperty("col_count")]
		private DataGridViewTextBoxColumn _col_count;

		[AccessedThroughProperty("PrintDialog1")]
		private PrintDialog _PrintDialog1;

		[AccessedThroughProperty("col_selected")]
		private DataGridViewCheckBoxColumn _col_selected;

		[AccessedThroughProperty("ColBom_Pic")]
		private DataGridViewImageColumn _ColBom_Pic;

		[AccessedThroughProperty("ColumnSKU_Index")]
		private DataGridViewTextBoxColumn _ColumnSKU_Index;

		[AccessedThroughProperty("ColumnSKU_ID")]
		private DataGridViewTextBoxColumn _ColumnSKU_ID;

		[AccessedThroughProperty("ColumnBarcode1")]
		private DataGridViewTextBoxColumn _ColumnBarcode1;

		[AccessedThroughProperty("ColumnProduct_Index")]
		private DataGridViewTextBoxColumn _ColumnProduct_Index;

		[AccessedThroughProperty("ColumnProduct_Id")]
		private DataGridViewTextBoxColumn _ColumnProduct_Id;

		[AccessedThroughProperty("ColumnDes")]
		private DataGridViewTextBoxColumn _ColumnDes;

		[AccessedThroughProperty("ColumnProduct")]
		private DataGridViewTextBoxColumn _ColumnProduct;

		[AccessedThroughProperty("ColumnPackage_Index")]
		private DataGridViewTextBoxColumn _ColumnPackage_Index;

		[AccessedThroughProperty("ColumnPackage")]
		private DataGridViewTextBoxColumn _ColumnPackage;

		[AccessedThroughProperty("ColumnSize")]
		private DataGridViewTextBoxColumn _ColumnSize;

		[AccessedThroughProperty("ColumnWeight")]
		private DataGridViewTextBoxColumn _ColumnWeight;

		[AccessedThroughProperty("ColumnMin")]
		private DataGridViewTextBoxColumn _ColumnMin;

		[AccessedThroughProperty("ColumnMax")]
		private DataGridViewTextBoxColumn _ColumnMax;

		[AccessedThroughProperty("ColBom_Index")]
		private DataGridViewTextBoxColumn _ColBom_Index;

		public int Mode;

		/// <summary>
		/// First row number of the current page, passed to SearchData_Sku. It is 1-based and
		/// inclusive, and Calculate_Paging rewrites it before every page query; the starting value
		/// 1 matches page one.
		/// </summary>
		private int gintRowStart;

		/// <summary>
		/// Last row number of the current page, inclusive. The starting value 50 matches the first
		/// cboRowPerPage item, which Load selects.
		/// </summary>
		private int gintRowEnd;

		/// <summary>
		/// When true, ShowGrdSKU filters with GetConditionSearch; when false, it loads every SKU.
		/// btnSearch_Click sets it, btnClear_Search_Click clears it, and the paging buttons keep
		/// whatever value it has so paging stays inside the current search.
		/// </summary>
		private bool gboolSearch;

		/// <summary>
		/// BarTender application instance. It exists only while btnPrint_Click runs, and that
		/// method's finally block releases it.
		/// </summary>
		private ApplicationClass btApp;

		/// <summary>
		/// Label template opened from btApp during a print run. Its named substrings are filled in
		/// before each PrintOut call.
		/// </summary>
		private Format btFormat;

		/// <summary>
		/// Printer name read from the Printer_Barcode_Name app setting. btnPrint_Click uses it when
		/// the USE_DEFAULT_PRINTER configuration key is on.
		/// </summary>
		private string _Printer_Barcode_Name;

		private string DEFAULT_ViewTagBarcode;

		private string _Sku_Index;

		[AccessedThroughProperty("docToPrint")]
		private PrintDocument _docToPrint;

		private const long HWND_BROADCAST = 65535L;

		private const long WM_WININICHANGE = 26L;

		public string Sku_Index
		{
			get
			{
				return this._Sku_Index;
			}
			set
			{
				this._Sku_Index = value;
			}
		}

		internal virtual GroupBox gbSearch
		{
			[CompilerGenerated]
			get
			{
				return this._gbSearch;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._gbSearch = value;
			}
		}

		internal virtual CheckBox chkBOMOnly
		{
			[CompilerGenerated]
			get
			{
				return this._chkBOMOnly;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._chkBOMOnly = value;
			}
		}

		internal virtual Button btnClear_Search
		{
			[CompilerGenerated]
			get
			{
				return this._btnClear_Search;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				// Each event-wired control property follows this setter pattern: detach the
				// handler from the old control, store the new one, then attach the handler to it.
				// Replacing a control therefore never leaves a handler bound to the old instance.
				EventHandler handler = new EventHandler(this.btnClear_Search_Click);
				if (this._btnClear_Search != null)
				{
					this._btnClear_Search.Click -= handler;
				}
				this._btnClear_Search = value;
				if (this._btnClear_Search != null)
				{
					this._btnClear_Search.Click += handler;
				}
			}
		}

		internal virtual Button btnSearch
		{
			[CompilerGenerated]
			get
			{
				return this._btnSearch;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				EventHandler handler = new EventHandler(this.btnSearch_Click);
				if (this._btnSearch != null)
				{
					this._btnSearch.Click -= handler;
				}
				this._btnSearch = value;
				if (this._btnSearch != null)
				{
					this._btnSearch.Click += handler;
				}
			}
		}

		internal virtual ComboBox cbSearchSelectLang
		{
			[CompilerGenerated]
			get
			{
				return this._cbSearchSelectLang;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._cbSearchSelectLang = value;
			}
		}

		internal virtual ComboBox cbOperator
		{
			[CompilerGenerated]
			get
			{
				return this._cbOperator;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._cbOperator = value;
			}
		}

		internal virtual TextBox txtSearchPackage
		{
			[CompilerGenerated]
			get
			{
				return this._txtSearchPackage;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._txtSearchPackage = value;
			}
		}

		internal virtual TextBox txtSearchSKUName
		{
			[CompilerGenerated]
			get
			{
				return this._txtSearchSKUName;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._txtSearchSKUName = value;
			}
		}

		internal virtual TextBox txtSearchProductID
		{
			[CompilerGenerated]
			get
			{
				return this._txtSearchProductID;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._txtSearchProductID = value;
			}
		}

		internal virtual Label lbSearchPackage
		{
			[CompilerGenerated]
			get
			{
				return this._lbSearchPackage;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._lbSearchPackage = value;
			}
		}

		internal virtual Label lbSearchProduct
		{
			[CompilerGenerated]
			get
			{
				return this._lbSearchProduct;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._lbSearchProduct = value;
			}
		}

		internal virtual Label lbSearchProductID
		{
			[CompilerGenerated]
			get
			{
				return this._lbSearchProductID;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._lbSearchProductID = value;
			}
		}

		internal virtual TextBox txtSearchUnitWeight
		{
			[CompilerGenerated]
			get
			{
				return this._txtSearchUnitWeight;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._txtSearchUnitWeight = value;
			}
		}

		internal virtual Label lbSearchUnitWeight
		{
			[CompilerGenerated]
			get
			{
				return this._lbSearchUnitWeight;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._lbSearchUnitWeight = value;
			}
		}

		internal virtual TextBox txtSearchSize
		{
			[CompilerGenerated]
			get
			{
				return this._txtSearchSize;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._txtSearchSize = value;
			}
		}

		internal virtual Label lblSearchSize
		{
			[CompilerGenerated]
			get
			{
				return this._lblSearchSize;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._lblSearchSize = value;
			}
		}

		internal virtual TextBox txtSearchSKUID
		{
			[CompilerGenerated]
			get
			{
				return this._txtSearchSKUID;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._txtSearchSKUID = value;
			}
		}

		internal virtual Label lblSerchSKUID
		{
			[CompilerGenerated]
			get
			{
				return this._lblSerchSKUID;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._lblSerchSKUID = value;
			}
		}

		internal virtual GroupBox grbPageEng
		{
			[CompilerGenerated]
			get
			{
				return this._grbPageEng;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._grbPageEng = value;
			}
		}

		internal virtual TextBox txtTotalPage
		{
			[CompilerGenerated]
			get
			{
				return this._txtTotalPage;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._txtTotalPage = value;
			}
		}

		internal virtual TextBox txtPageIndex
		{
			[CompilerGenerated]
			get
			{
				return this._txtPageIndex;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._txtPageIndex = value;
			}
		}

		internal virtual Label lblSplit
		{
			[CompilerGenerated]
			get
			{
				return this._lblSplit;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._lblSplit = value;
			}
		}

		internal virtual Button btnPageLast
		{
			[CompilerGenerated]
			get
			{
				return this._btnPageLast;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				EventHandler handler = new EventHandler(this.btnPageLast_Click);
				if (this._btnPageLast != null)
				{
					this._btnPageLast.Click -= handler;
				}
				this._btnPageLast = value;
				if (this._btnPageLast != null)
				{
					this._btnPageLast.Click += handler;
				}
			}
		}

		internal virtual Button btnPageNext
		{
			[CompilerGenerated]
			get
			{
				return this._btnPageNext;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				EventHandler handler = new EventHandler(this.btnPageNext_Click);
				if (this._btnPageNext != null)
				{
					this._btnPageNext.Click -= handler;
				}
				this._btnPageNext = value;
				if (this._btnPageNext != null)
				{
					this._btnPageNext.Click += handler;
				}
			}
		}

		internal virtual Button btnPagePrev
		{
			[CompilerGenerated]
			get
			{
				return this._btnPagePrev;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				EventHandler handler = new EventHandler(this.btnPagePrev_Click);
				if (this._btnPagePrev != null)
				{
					this._btnPagePrev.Click -= handler;
				}
				this._btnPagePrev = value;
				if (this._btnPagePrev != null)
				{
					this._btnPagePrev.Click += handler;
				}
			}
		}

		internal virtual Button btnPageFirst
		{
			[CompilerGenerated]
			get
			{
				return this._btnPageFirst;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				EventHandler handler = new EventHandler(this.btnPageFirst_Click);
				if (this._btnPageFirst != null)
				{
					this._btnPageFirst.Click -= handler;
				}
				this._btnPageFirst = value;
				if (this._btnPageFirst != null)
				{
					this._btnPageFirst.Click += handler;
				}
			}
		}

		internal virtual Label lblRowPage
		{
			[CompilerGenerated]
			get
			{
				return this._lblRowPage;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._lblRowPage = value;
			}
		}

		internal virtual ComboBox cboRowPerPage
		{
			[CompilerGenerated]
			get
			{
				return this._cboRowPerPage;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				EventHandler handler = new EventHandler(this.cboRowPerPage_SelectionChangeCommitted);
				if (this._cboRowPerPage != null)
				{
					this._cboRowPerPage.SelectionChangeCommitted -= handler;
				}
				this._cboRowPerPage = value;
				if (this._cboRowPerPage != null)
				{
					this._cboRowPerPage.SelectionChangeCommitted += handler;
				}
			}
		}

		internal virtual TextBox txtRowCount
		{
			[CompilerGenerated]
			get
			{
				return this._txtRowCount;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._txtRowCount = value;
			}
		}

		internal virtual Label lblrow
		{
			[CompilerGenerated]
			get
			{
				return this._lblrow;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._lblrow = value;
			}
		}

		internal virtual Label lbltotal
		{
			[CompilerGenerated]
			get
			{
				return this._lbltotal;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._lbltotal = value;
			}
		}

		internal virtual Button btnExit
		{
			[CompilerGenerated]
			get
			{
				return this._btnExit;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				EventHandler handler = new EventHandler(this.btnExit_Click);
				if (this._btnExit != null)
				{
					this._btnExit.Click -= handler;
				}
				this._btnExit = value;
				if (this._btnExit != null)
				{
					this._btnExit.Click += handler;
				}
			}
		}

		internal virtual DataGridView grdSKU
		{
			[CompilerGenerated]
			get
			{
				return this._grdSKU;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				// Single clicks and double clicks both go to AddRemoveData, so each of these
				// events toggles the clicked tick cell once.
				DataGridViewCellMouseEventHandler clickHandler = new DataGridViewCellMouseEventHandler(this.grdSKU_CellMouseClick);
				DataGridViewCellMouseEventHandler doubleClickHandler = new DataGridViewCellMouseEventHandler(this.grdSKU_CellMouseDoubleClick);
				if (this._grdSKU != null)
				{
					this._grdSKU.CellMouseClick -= clickHandler;
					this._grdSKU.CellMouseDoubleClick -= doubleClickHandler;
				}
				this._grdSKU = value;
				if (this._grdSKU != null)
				{
					this._grdSKU.CellMouseClick += clickHandler;
					this._grdSKU.CellMouseDoubleClick += doubleClickHandler;
				}
			}
		}

		internal virtual DataGridView grdListOfSelectedSKU
		{
			[CompilerGenerated]
			get
			{
				return this._grdListOfSelectedSKU;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				// Checks the edited label count after each edit in the selected grid;
				// btnPrint_Click later reads this same cell as the number of copies.
				DataGridViewCellEventHandler handler = new DataGridViewCellEventHandler(this.grdlistOfSelectedSKU_CellEndEdit);
				if (this._grdListOfSelectedSKU != null)
				{
					this._grdListOfSelectedSKU.CellEndEdit -= handler;
				}
				this._grdListOfSelectedSKU = value;
				if (this._grdListOfSelectedSKU != null)
				{
					this._grdListOfSelectedSKU.CellEndEdit += handler;
				}
			}
		}

		internal virtual Button btnPrint
		{
			[CompilerGenerated]
			get
			{
				return this._btnPrint;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				EventHandler handler = new EventHandler(this.btnPrint_Click);
				if (this._btnPrint != null)
				{
					this._btnPrint.Click -= handler;
				}
				this._btnPrint = value;
				if (this._btnPrint != null)
				{
					this._btnPrint.Click += handler;
				}
			}
		}

		internal virtual GroupBox GroupBox1
		{
			[CompilerGenerated]
			get
			{
				return this._GroupBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._GroupBox1 = value;
			}
		}

		internal virtual GroupBox GroupBox2
		{
			[CompilerGenerated]
			get
			{
				return this._GroupBox2;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._GroupBox2 = value;
			}
		}

		internal virtual TextBox txtSearchKey
		{
			[CompilerGenerated]
			get
			{
				return this._txtSearchKey;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._txtSearchKey = value;
			}
		}

		internal virtual ComboBox cboSearch
		{
			[CompilerGenerated]
			get
			{
				return this._cboSearch;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._cboSearch = value;
			}
		}

		internal virtual Label lblSearchfrom
		{
			[CompilerGenerated]
			get
			{
				return this._lblSearchfrom;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._lblSearchfrom = value;
			}
		}

		internal virtual DataGridViewTextBoxColumn col_NO
		{
			[CompilerGenerated]
			get
			{
				return this._col_NO;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._col_NO = value;
			}
		}

		internal virtual DataGridViewTextBoxColumn col_SKU_Index
		{
			[CompilerGenerated]
			get
			{
				return this._col_SKU_Index;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._col_SKU_Index = value;
			}
		}

		internal virtual DataGridViewTextBoxColumn col_Selected_Barcode
		{
			[CompilerGenerated]
			get
			{
				return this._col_Selected_Barcode;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._col_Selected_Barcode = value;
			}
		}

		internal virtual DataGridViewTextBoxColumn col_Product_Name
		{
			[CompilerGenerated]
			get
			{
				return this._col_Product_Name;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._col_Product_Name = value;
			}
		}

		internal virtual DataGridViewTextBoxColumn col_count
		{
			[CompilerGenerated]
			get
			{
				return this._col_count;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._col_count = value;
			}
		}

		internal virtual PrintDialog PrintDialog1
		{
			[CompilerGenerated]
			get
			{
				return this._PrintDialog1;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._PrintDialog1 = value;
			}
		}

		internal virtual DataGridViewCheckBoxColumn col_selected
		{
			[CompilerGenerated]
			get
			{
				return this._col_selected;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._col_selected = value;
			}
		}

		internal virtual DataGridViewImageColumn ColBom_Pic
		{
			[CompilerGenerated]
			get
			{
				return this._ColBom_Pic;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._ColBom_Pic = value;
			}
		}

		internal virtual DataGridViewTextBoxColumn ColumnSKU_Index
		{
			[CompilerGenerated]
			get
			{
				return this._ColumnSKU_Index;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._ColumnSKU_Index = value;
			}
		}

		internal virtual DataGridViewTextBoxColumn ColumnSKU_ID
		{
			[CompilerGenerated]
			get
			{
				return this._ColumnSKU_ID;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._ColumnSKU_ID = value;
			}
		}

		internal virtual DataGridViewTextBoxColumn ColumnBarcode1
		{
			[CompilerGenerated]
			get
			{
				return this._ColumnBarcode1;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._ColumnBarcode1 = value;
			}
		}

		internal virtual DataGridViewTextBoxColumn ColumnProduct_Index
		{
			[CompilerGenerated]
			get
			{
				return this._ColumnProduct_Index;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._ColumnProduct_Index = value;
			}
		}

		internal virtual DataGridViewTextBoxColumn ColumnProduct_Id
		{
			[CompilerGenerated]
			get
			{
				return this._ColumnProduct_Id;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._ColumnProduct_Id = value;
			}
		}

		internal virtual DataGridViewTextBoxColumn ColumnDes
		{
			[CompilerGenerated]
			get
			{
				return this._ColumnDes;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._ColumnDes = value;
			}
		}

		internal virtual DataGridViewTextBoxColumn ColumnProduct
		{
			[CompilerGenerated]
			get
			{
				return this._ColumnProduct;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._ColumnProduct = value;
			}
		}

		internal virtual DataGridViewTextBoxColumn ColumnPackage_Index
		{
			[CompilerGenerated]
			get
			{
				return this._ColumnPackage_Index;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._ColumnPackage_Index = value;
			}
		}

		internal virtual DataGridViewTextBoxColumn ColumnPackage
		{
			[CompilerGenerated]
			get
			{
				return this._ColumnPackage;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._ColumnPackage = value;
			}
		}

		internal virtual DataGridViewTextBoxColumn ColumnSize
		{
			[CompilerGenerated]
			get
			{
				return this._ColumnSize;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._ColumnSize = value;
			}
		}

		internal virtual DataGridViewTextBoxColumn ColumnWeight
		{
			[CompilerGenerated]
			get
			{
				return this._ColumnWeight;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._ColumnWeight = value;
			}
		}

		internal virtual DataGridViewTextBoxColumn ColumnMin
		{
			[CompilerGenerated]
			get
			{
				return this._ColumnMin;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._ColumnMin = value;
			}
		}

		internal virtual DataGridViewTextBoxColumn ColumnMax
		{
			[CompilerGenerated]
			get
			{
				return this._ColumnMax;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._ColumnMax = value;
			}
		}

		internal virtual DataGridViewTextBoxColumn ColBom_Index
		{
			[CompilerGenerated]
			get
			{
				return this._ColBom_Index;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				this._ColBom_Index = value;
			}
		}

		/// <summary>
		/// Win32 WriteProfileString writes a key into a section of the Windows profile. This form
		/// uses it to set the windows/Device entry, which names the default printer as
		/// "name,driver,port". The VBByRefStr marshalling passes the strings as ANSI buffers by
		/// reference, so the callers pass locals by ref.
		/// </summary>
		[DllImport("kernel32", EntryPoint = "WriteProfileStringA", CharSet=CharSet.Ansi, ExactSpelling=true, SetLastError=true)]
		private static extern long WriteProfileString([MarshalAs(UnmanagedType.VBByRefStr)] ref string lpszSection, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpszKeyName, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lpszString);

		[DllImport("user32", EntryPoint = "SendMessageA", CharSet=CharSet.Ansi, ExactSpelling=true, SetLastError=true)]
		private static extern long SendMessage(long hwnd, long wMsg, long wParam, [MarshalAs(UnmanagedType.VBByRefStr)] ref string lparam);

		/// <summary>
		/// Attaches the Load handler and sets paging defaults before the designer code runs.
		/// docToPrint is assigned through its property setter, so its PrintPage handler is wired
		/// from the start.
		/// </summary>
		public frmPrintBarcode()
		{
			Load += new EventHandler(frmPrintBarcode_Load);
			this.Mode = 0;
			this.gintRowStart = 1;
			this.gintRowEnd = 50;
			this.gboolSearch = false;
			this._Printer_Barcode_Name = ConfigurationSettings.AppSettings["Printer_Barcode_Name"];
			this.DEFAULT_ViewTagBarcode = "";
			this.docToPrint = new PrintDocument();
			this.InitializeComponent();
		}

		/// <summary>
		/// Disposes the designer component container, if one was created, before the base form
		/// cleans up.
		/// </summary>
		[DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			if (disposing && this.components != null)
			{
				this.components.Dispose();
			}
			base.Dispose(disposing);
		}

		/// <summary>
		/// Builds the designer layout. cboRowPerPage offers "50", "100" and "200", which
		/// Calculate_Paging parses as integers. cboSearch item order 0, 1, 2 drives the branches in
		/// GetConditionSearch. col_selected stores "1"/"0" as its true and false values. grdSKU
		/// columns bind by DataPropertyName to result fields such as Sku_Id, Barcode1,
		/// Product_Name_th and PackingBom_Index. Only the key box, search combo, BOM check box and
		/// buttons sit inside gbSearch; the other search text boxes are added to the form itself.
		/// </summary>
		[DebuggerStepThrough]
		private void InitializeComponent()
		{
			DataGridViewCellStyle dataGridViewCellStyle1 = new DataGridViewCellStyle();
			DataGridViewCellStyle dataGridViewCellStyle3 = new DataGridViewCellStyle();
			DataGridViewCellStyle dataGridViewCellStyle4 = new DataGridViewCellStyle();
			DataGridViewCellStyle dataGridViewCellStyle5 = new DataGridViewCellStyle();
			DataGridViewCellStyle dataGridViewCellStyle2 = new DataGridViewCellStyle();
			ComponentResourceManager resources = new ComponentResourceManager(typeof(frmPrintBarcode));
			this.gbSearch = new GroupBox();
			this.lblSearchfrom = new Label();
			this.txtSearchKey = new TextBox();
			this.cboSearch = new ComboBox();
			this.chkBOMOnly = new CheckBox();
			this.btnClear_Search = new Button();
			this.btnSearch = new Button();
			this.cbSearchSelectLang = new ComboBox();
			this.cbOperator = new ComboBox();
			this.txtSearchPackage = new TextBox();
			this.txtSearchSKUName = new TextBox();
			this.txtSearchProductID = new TextBox();
			this.lbSearchPackage = new Label();
			this.lbSearchProduct = new Label();
			this.lbSearchProductID = new Label();
			this.txtSearchUnitWeight = new TextBox();
			this.lbSearchUnitWeight = new Label();
			this.txtSearchSize = new TextBox();
			this.lblSearchSize = new Label();
			this.txtSearchSKUID = new TextBox();
			this.lblSerchSKUID = new Label();
			this.grbPageEng = new GroupBox();
			this.txtTotalPage = new TextBox();
			this.txtPageIndex = new TextBox();
			this.lblSplit = new Label();
			this.btnPageLast = new Button();
			this.btnPageNext = new Button();
			this.btnPagePrev = new Button();
			this.btnPageFirst = new Button();
			this.lblRowPage = new Label();
			this.cboRowPerPage = new ComboBox();
			this.txtRowCount = new TextBox();
			this.lblrow = new Label();
			this.lbltotal = new Label();
			this.btnExit = new Button();
			this.grdSKU = new DataGridView();
			this.grdListOfSelectedSKU = new DataGridView();
			this.col_NO = new DataGridViewTextBoxColumn();
			this.col_SKU_Index = new DataGridViewTextBoxColumn();
			this.col_Selected_Barcode = new DataGridViewTextBoxColumn();
			this.col_Product_Name = new DataGridViewTextBoxColumn();
			this.col_count = new DataGridViewTextBoxColumn();
			this.btnPrint = new Button();
			this.GroupBox1 = new GroupBox();
			this.GroupBox2 = new GroupBox();
			this.PrintDialog1 = new PrintDialog();
			this.col_selected = new DataGridViewCheckBoxColumn();
			this.ColBom_Pic = new DataGridViewImageColumn();
			this.ColumnSKU_Index = new DataGridViewTextBoxColumn();
			this.ColumnSKU_ID = new DataGridViewTextBoxColumn();
			this.ColumnBarcode1 = new DataGridViewTextBoxColumn();
			this.ColumnProduct_Index = new DataGridViewTextBoxColumn();
			this.ColumnProduct_Id = new DataGridViewTextBoxColumn();
			this.ColumnDes = new DataGridViewTextBoxColumn();
			this.ColumnProduct = new DataGridViewTextBoxColumn();
			this.ColumnPackage_Index = new DataGridViewTextBoxColumn();
			this.ColumnPackage = new DataGridViewTextBoxColumn();
			this.ColumnSize = new DataGridViewTextBoxColumn();
			this.ColumnWeight = new DataGridViewTextBoxColumn();
			this.ColumnMin = new DataGridViewTextBoxColumn();
			this.ColumnMax = new DataGridViewTextBoxColumn();
			this.ColBom_Index = new DataGridViewTextBoxColumn();
			this.gbSearch.SuspendLayout();
			this.grbPageEng.SuspendLayout();
			((ISupportInitialize)this.grdSKU).BeginInit();
			((ISupportInitialize)this.grdListOfSelectedSKU).BeginInit();
			this.GroupBox1.SuspendLayout();
			this.GroupBox2.SuspendLayout();
			base.SuspendLayout();
			this.gbSearch.Controls.Add(this.lblSearchfrom);
			this.gbSearch.Controls.Add(this.txtSearchKey);
			this.gbSearch.Controls.Add(this.cboSearch);
			this.gbSearch.Controls.Add(this.chkBOMOnly);
			this.gbSearch.Controls.Add(this.btnClear_Search);
			this.gbSearch.Controls.Add(this.btnSearch);
			this.gbSearch.Location = new Point(12, 378);
			this.gbSearch.Name = "gbSearch";
			this.gbSearch.Size = new Size(836, 59);
			this.gbSearch.TabIndex = 1;
			this.gbSearch.TabStop = false;
			this.gbSearch.Text = "เงื่อนไขการค้นหา";
			this.lblSearchfrom.AutoSize = true;
			this.lblSearchfrom.Location = new Point(12, 23);
			this.lblSearchfrom.Name = "lblSearchfrom";
			this.lblSearchfrom.Size = new Size(43, 13);
			this.lblSearchfrom.TabIndex = 15;
			this.lblSearchfrom.Text = "เงื่อนไข";
			this.txtSearchKey.Location = new Point(188, 18);
			this.txtSearchKey.Name = "txtSearchKey";
			this.txtSearchKey.Size = new Size(171, 20);
			this.txtSearchKey.TabIndex = 14;
			this.cboSearch.DropDownStyle = ComboBoxStyle.DropDownList;
			this.cboSearch.FormattingEnabled = true;
			ComboBox.ObjectCollection searchItems = this.cboSearch.Items;
			object[] array = new object[3];
			array[0] = "รหัสสินค้า";
			array[1] = "ชื่อรายการ";
			array[2] = "Barcode";
			searchItems.AddRange(array);
			this.cboSearch.Location = new Point(61, 18);
			this.cboSearch.Name = "cboSearch";
			this.cboSearch.Size = new Size(121, 21);
			this.cboSearch.TabIndex = 13;
			this.chkBOMOnly.AutoSize = true;
			this.chkBOMOnly.Location = new Point(368, 22);
			this.chkBOMOnly.Name = "chkBOMOnly";
			this.chkBOMOnly.Size = new Size(185, 17);
			this.chkBOMOnly.TabIndex = 8;
			this.chkBOMOnly.Text = "เฉพาะรายการที่มีสูตรสินค้า (BOM)";
			this.chkBOMOnly.UseVisualStyleBackColor = true;
			this.chkBOMOnly.Visible = false;
			this.btnClear_Search.Image = (Image)resources.GetObject("btnClear_Search.Image");
			this.btnClear_Search.ImageAlign = ContentAlignment.MiddleLeft;
			this.btnClear_Search.Location = new Point(730, 10);
			this.btnClear_Search.Name = "btnClear_Search";
			this.btnClear_Search.Size = new Size(100, 38);
			this.btnClear_Search.TabIndex = 10;
			this.btnClear_Search.Text = "ล้าง";
			this.btnClear_Search.UseVisualStyleBackColor = true;
			this.btnSearch.Image = (Image)resources.GetObject("btnSearch.Image");
			this.btnSearch.ImageAlign = ContentAlignment.MiddleLeft;
			this.btnSearch.Location = new Point(624, 10);
			this.btnSearch.Name = "btnSearch";
			this.btnSearch.Size = new Size(100, 38);
			this.btnSearch.TabIndex = 9;
			this.btnSearch.Text = "ค้นหา";
			this.btnSearch.UseVisualStyleBackColor = true;
			this.cbSearchSelectLang.DropDownStyle = ComboBoxStyle.DropDownList;
			this.cbSearchSelectLang.FormattingEnabled = true;
			ComboBox.ObjectCollection languageItems = this.cbSearchSelectLang.Items;
			array = new object[3];
			array[0] = "";
			array[1] = "ไทย (Thai)";
			array[2] = "อังกฤษ (English)";
			languageItems.AddRange(array);
			this.cbSearchSelectLang.Location = new Point(500, 565);
			this.cbSearchSelectLang.Name = "cbSearchSelectLang";
			this.cbSearchSelectLang.Size = new Size(83, 21);
			this.cbSearchSelectLang.TabIndex = 3;
			this.cbOperator.DropDownStyle = ComboBoxStyle.DropDownList;
			this.cbOperator.FormattingEnabled = true;
			ComboBox.ObjectCollection operatorItems = this.cbOperator.Items;
			array = new object[4];
			array[0] = "";
			array[1] = ">";
			array[2] = "<";
			array[3] = "=";
			operatorItems.AddRange(array);
			this.cbOperator.Location = new Point(500, 589);
			this.cbOperator.Name = "cbOperator";
			this.cbOperator.Size = new Size(83, 21);
			this.cbOperator.TabIndex = 5;
			this.txtSearchPackage.Location = new Point(97, 593);
			this.txtSearchPackage.MaxLength = 100;
			this.txtSearchPackage.Name = "txtSearchPackage";
			this.txtSearchPackage.Size = new Size(137, 20);
			this.txtSearchPackage.TabIndex = 2;
			this.txtSearchSKUName.Location = new Point(589, 565);
			this.txtSearchSKUName.MaxLength = 200;
			this.txtSearchSKUName.Name = "txtSearchSKUName";
			this.txtSearchSKUName.Size = new Size(231, 20);
			this.txtSearchSKUName.TabIndex = 4;
			this.txtSearchProductID.Location = new Point(97, 569);
			this.txtSearchProductID.MaxLength = 100;
			this.txtSearchProductID.Name = "txtSearchProductID";
			this.txtSearchProductID.Size = new Size(137, 20);
			this.txtSearchProductID.TabIndex = 1;
			this.lbSearchPackage.Location = new Point(20, 594);
			this.lbSearchPackage.Name = "lbSearchPackage";
			this.lbSearchPackage.Size = new Size(73, 17);
			this.lbSearchPackage.TabIndex = 4;
			this.lbSearchPackage.Text = "หน่วย";
			this.lbSearchPackage.TextAlign = ContentAlignment.MiddleRight;
			this.lbSearchProduct.Location = new Point(437, 566);
			this.lbSearchProduct.Name = "lbSearchProduct";
			this.lbSearchProduct.Size = new Size(57, 18);
			this.lbSearchProduct.TabIndex = 6;
			this.lbSearchProduct.Text = "ชื่อรายการ";
			this.lbSearchProduct.TextAlign = ContentAlignment.MiddleRight;
			this.lbSearchProductID.Location = new Point(20, 570);
			this.lbSearchProductID.Name = "lbSearchProductID";
			this.lbSearchProductID.Size = new Size(73, 17);
			this.lbSearchProductID.TabIndex = 2;
			this.lbSearchProductID.Text = "รหัสสินค้า";
			this.lbSearchProductID.TextAlign = ContentAlignment.MiddleRight;
			this.txtSearchUnitWeight.Location = new Point(589, 589);
			this.txtSearchUnitWeight.MaxLength = 10;
			this.txtSearchUnitWeight.Name = "txtSearchUnitWeight";
			this.txtSearchUnitWeight.Size = new Size(132, 20);
			this.txtSearchUnitWeight.TabIndex = 6;
			this.lbSearchUnitWeight.Location = new Point(411, 590);
			this.lbSearchUnitWeight.Name = "lbSearchUnitWeight";
			this.lbSearchUnitWeight.Size = new Size(83, 18);
			this.lbSearchUnitWeight.TabIndex = 9;
			this.lbSearchUnitWeight.Text = "น้ำหนัก/หน่วย";
			this.lbSearchUnitWeight.TextAlign = ContentAlignment.MiddleRight;
			this.txtSearchSize.Location = new Point(287, 592);
			this.txtSearchSize.MaxLength = 100;
			this.txtSearchSize.Name = "txtSearchSize";
			this.txtSearchSize.Size = new Size(102, 20);
			this.txtSearchSize.TabIndex = 7;
			this.lblSearchSize.Location = new Point(221, 592);
			this.lblSearchSize.Name = "lblSearchSize";
			this.lblSearchSize.Size = new Size(60, 17);
			this.lblSearchSize.TabIndex = 12;
			this.lblSearchSize.Text = "ขนาด";
			this.lblSearchSize.TextAlign = ContentAlignment.MiddleRight;
			this.txtSearchSKUID.Location = new Point(319, 567);
			this.txtSearchSKUID.MaxLength = 100;
			this.txtSearchSKUID.Name = "txtSearchSKUID";
			this.txtSearchSKUID.Size = new Size(137, 20);
			this.txtSearchSKUID.TabIndex = 0;
			this.lblSerchSKUID.Location = new Point(240, 568);
			this.lblSerchSKUID.Name = "lblSerchSKUID";
			this.lblSerchSKUID.Size = new Size(73, 17);
			this.lblSerchSKUID.TabIndex = 0;
			this.lblSerchSKUID.Text = "รหัส SKU";
			this.lblSerchSKUID.TextAlign = ContentAlignment.MiddleRight;
			this.grbPageEng.Controls.Add(this.txtTotalPage);
			this.grbPageEng.Controls.Add(this.txtPageIndex);
			this.grbPageEng.Controls.Add(this.lblSplit);
			this.grbPageEng.Controls.Add(this.btnPageLast);
			this.grbPageEng.Controls.Add(this.btnPageNext);
			this.grbPageEng.Controls.Add(this.btnPagePrev);
			this.grbPageEng.Controls.Add(this.btnPageFirst);
			this.grbPageEng.Controls.Add(this.lblRowPage);
			this.grbPageEng.Controls.Add(this.cboRowPerPage);
			this.grbPageEng.Controls.Add(this.txtRowCount);
			this.grbPageEng.Controls.Add(this.lblrow);
			this.grbPageEng.Controls.Add(this.lbltotal);
			this.grbPageEng.Location = new Point(12, 332);
			this.grbPageEng.Name = "grbPageEng";
			this.grbPageEng.Size = new Size(836, 40);
			this.grbPageEng.TabIndex = 2;
			this.grbPageEng.TabStop = false;
			this.grbPageEng.Text = "การแสดงผล";
			this.txtTotalPage.Location = new Point(368, 11);
			this.txtTotalPage.Name = "txtTotalPage";
			this.txtTotalPage.ReadOnly = true;
			this.txtTotalPage.Size = new Size(44, 20);
			this.txtTotalPage.TabIndex = 6;
			this.txtPageIndex.Location = new Point(307, 11);
			this.txtPageIndex.Name = "txtPageIndex";
			this.txtPageIndex.Size = new Size(43, 20);
			this.txtPageIndex.TabIndex = 3;
			this.txtPageIndex.TextAlign = HorizontalAlignment.Right;
			this.lblSplit.AutoSize = true;
			this.lblSplit.Location = new Point(353, 15);
			this.lblSplit.Name = "lblSplit";
			this.lblSplit.Size = new Size(12, 13);
			this.lblSplit.TabIndex = 5;
			this.lblSplit.Text = "/";
			this.btnPageLast.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Bold, GraphicsUnit.Point, 222);
			this.btnPageLast.Location = new Point(454, 11);
			this.btnPageLast.Name = "btnPageLast";
			this.btnPageLast.Size = new Size(30, 21);
			this.btnPageLast.TabIndex = 5;
			this.btnPageLast.Text = ">|";
			this.btnPageLast.UseVisualStyleBackColor = true;
			this.btnPageNext.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Bold, GraphicsUnit.Point, 222);
			this.btnPageNext.Location = new Point(418, 11);
			this.btnPageNext.Name = "btnPageNext";
			this.btnPageNext.Size = new Size(30, 21);
			this.btnPageNext.TabIndex = 4;
			this.btnPageNext.Text = ">";
			this.btnPageNext.UseVisualStyleBackColor = true;
			this.btnPagePrev.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Bold, GraphicsUnit.Point, 222);
			this.btnPagePrev.Location = new Point(271, 11);
			this.btnPagePrev.Name = "btnPagePrev";
			this.btnPagePrev.Size = new Size(30, 21);
			this.btnPagePrev.TabIndex = 2;
			this.btnPagePrev.Text = "<";
			this.btnPagePrev.UseVisualStyleBackColor = true;
			this.btnPageFirst.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Bold, GraphicsUnit.Point, 222);
			this.btnPageFirst.Location = new Point(235, 11);
			this.btnPageFirst.Name = "btnPageFirst";
			this.btnPageFirst.Size = new Size(30, 21);
			this.btnPageFirst.TabIndex = 1;
			this.btnPageFirst.Text = "|<";
			this.btnPageFirst.UseVisualStyleBackColor = true;
			this.lblRowPage.AutoSize = true;
			this.lblRowPage.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Regular, GraphicsUnit.Point, 222);
			this.lblRowPage.Location = new Point(13, 15);
			this.lblRowPage.Name = "lblRowPage";
			this.lblRowPage.Size = new Size(68, 13);
			this.lblRowPage.TabIndex = 0;
			this.lblRowPage.Text = "รายการ/หน้า";
			this.cboRowPerPage.DropDownStyle = ComboBoxStyle.DropDownList;
			this.cboRowPerPage.FormattingEnabled = true;
			ComboBox.ObjectCollection rowPerPageItems = this.cboRowPerPage.Items;
			array = new object[3];
			array[0] = "50";
			array[1] = "100";
			array[2] = "200";
			rowPerPageItems.AddRange(array);
			this.cboRowPerPage.Location = new Point(85, 11);
			this.cboRowPerPage.Name = "cboRowPerPage";
			this.cboRowPerPage.Size = new Size(71, 21);
			this.cboRowPerPage.TabIndex = 0;
			this.txtRowCount.AutoCompleteSource = AutoCompleteSource.FileSystem;
			this.txtRowCount.BackColor = SystemColors.Control;
			this.txtRowCount.Location = new Point(668, 13);
			this.txtRowCount.Name = "txtRowCount";
			this.txtRowCount.ReadOnly = true;
			this.txtRowCount.Size = new Size(99, 20);
			this.txtRowCount.TabIndex = 11;
			this.txtRowCount.Text = "0";
			this.txtRowCount.TextAlign = HorizontalAlignment.Right;
			this.lblrow.AutoSize = true;
			this.lblrow.Location = new Point(773, 16);
			this.lblrow.Name = "lblrow";
			this.lblrow.Size = new Size(43, 13);
			this.lblrow.TabIndex = 12;
			this.lblrow.Text = "รายการ";
			this.lbltotal.AutoSize = true;
			this.lbltotal.Location = new Point(611, 16);
			this.lbltotal.Name = "lbltotal";
			this.lbltotal.Size = new Size(40, 13);
			this.lbltotal.TabIndex = 10;
			this.lbltotal.Text = "ทั้งหมด";
			this.btnExit.Image = (Image)resources.GetObject("btnExit.Image");
			this.btnExit.ImageAlign = ContentAlignment.MiddleLeft;
			this.btnExit.Location = new Point(742, 442);
			this.btnExit.Name = "btnExit";
			this.btnExit.Size = new Size(100, 38);
			this.btnExit.TabIndex = 8;
			this.btnExit.Text = "ออก";
			this.btnExit.UseVisualStyleBackColor = true;
			this.grdSKU.AllowUserToAddRows = false;
			this.grdSKU.AllowUserToDeleteRows = false;
			this.grdSKU.AllowUserToResizeRows = false;
			dataGridViewCellStyle1.BackColor = Color.FromArgb(224, 224, 224);
			this.grdSKU.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle1;
			this.grdSKU.BackgroundColor = Color.White;
			this.grdSKU.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize;
			this.grdSKU.Columns.AddRange(new DataGridViewColumn[]
			{
				this.col_selected,
				this.ColBom_Pic,
				this.ColumnSKU_Index,
				this.ColumnSKU_ID,
				this.ColumnBarcode1,
				this.ColumnProduct_Index,
				this.ColumnProduct_Id,
				this.ColumnDes,
				this.ColumnProduct,
				this.ColumnPackage_Index,
				this.ColumnPackage,
				this.ColumnSize,
				this.ColumnWeight,
				this.ColumnMin,
				this.ColumnMax,
				this.ColBom_Index
			});
			this.grdSKU.Location = new Point(6, 19);
			this.grdSKU.MultiSelect = false;
			this.grdSKU.Name = "grdSKU";
			this.grdSKU.RowHeadersVisible = false;
			this.grdSKU.SelectionMode = DataGridViewSelectionMode.FullRowSelect;
			this.grdSKU.Size = new Size(399, 287);
			this.grdSKU.TabIndex = 9;
			this.grdListOfSelectedSKU.AllowUserToAddRows = false;
			this.grdListOfSelectedSKU.AllowUserToDeleteRows = false;
			this.grdListOfSelectedSKU.AllowUserToResizeRows = false;
			this.grdListOfSelectedSKU.BackgroundColor = Color.White;
			this.grdListOfSelectedSKU.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize;
			this.grdListOfSelectedSKU.Columns.AddRange(new DataGridViewColumn[]
			{
				this.col_NO,
				this.col_SKU_Index,
				this.col_Selected_Barcode,
				this.col_Product_Name,
				this.col_count
			});
			this.grdListOfSelectedSKU.Location = new Point(6, 19);
			this.grdListOfSelectedSKU.Name = "grdListOfSelectedSKU";
			this.grdListOfSelectedSKU.RowHeadersVisible = false;
			this.grdListOfSelectedSKU.SelectionMode = DataGridViewSelectionMode.FullRowSelect;
			this.grdListOfSelectedSKU.Size = new Size(406, 287);
			this.grdListOfSelectedSKU.TabIndex = 10;
			this.col_NO.HeaderText = "ลำดับ";
			this.col_NO.Name = "col_NO";
			this.col_NO.ReadOnly = true;
			this.col_NO.Visible = false;
			this.col_NO.Width = 50;
			dataGridViewCellStyle3.BackColor = Color.FromArgb(224, 224, 224);
			dataGridViewCellStyle3.SelectionBackColor = Color.FromArgb(224, 224, 224);
			dataGridViewCellStyle3.SelectionForeColor = Color.Black;
			this.col_SKU_Index.DefaultCellStyle = dataGridViewCellStyle3;
			this.col_SKU_Index.HeaderText = "รหัส SKU";
			this.col_SKU_Index.Name = "col_SKU_Index";
			this.col_SKU_Index.ReadOnly = true;
			dataGridViewCellStyle4.BackColor = Color.FromArgb(224, 224, 224);
			dataGridViewCellStyle4.SelectionBackColor = Color.FromArgb(224, 224, 224);
			dataGridViewCellStyle4.SelectionForeColor = Color.Black;
			this.col_Selected_Barcode.DefaultCellStyle = dataGridViewCellStyle4;
			this.col_Selected_Barcode.HeaderText = "Barcode";
			this.col_Selected_Barcode.Name = "col_Selected_Barcode";
			this.col_Selected_Barcode.Width = 115;
			dataGridViewCellStyle5.BackColor = Color.FromArgb(224, 224, 224);
			dataGridViewCellStyle5.SelectionBackColor = Color.FromArgb(224, 224, 224);
			dataGridViewCellStyle5.SelectionForeColor = Color.Black;
			this.col_Product_Name.DefaultCellStyle = dataGridViewCellStyle5;
			this.col_Product_Name.HeaderText = "ชื่อรายการ";
			this.col_Product_Name.Name = "col_Product_Name";
			this.col_Product_Name.ReadOnly = true;
			this.col_Product_Name.Width = 125;
			this.col_count.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill;
			this.col_count.HeaderText = "จำนวน";
			this.col_count.Name = "col_count";
			this.btnPrint.Image = (Image)resources.GetObject("btnPrint.Image");
			this.btnPrint.ImageAlign = ContentAlignment.MiddleLeft;
			this.btnPrint.Location = new Point(636, 442);
			this.btnPrint.Name = "btnPrint";
			this.btnPrint.Size = new Size(100, 38);
			this.btnPrint.TabIndex = 11;
			this.btnPrint.Text = "พิมพ์";
			this.btnPrint.UseVisualStyleBackColor = true;
			this.GroupBox1.Controls.Add(this.grdSKU);
			this.GroupBox1.Location = new Point(12, 12);
			this.GroupBox1.Name = "GroupBox1";
			this.GroupBox1.Size = new Size(411, 312);
			this.GroupBox1.TabIndex = 12;
			this.GroupBox1.TabStop = false;
			this.GroupBox1.Text = "รายการสินค้า";
			this.GroupBox2.Controls.Add(this.grdListOfSelectedSKU);
			this.GroupBox2.Location = new Point(430, 12);
			this.GroupBox2.Name = "GroupBox2";
			this.GroupBox2.Size = new Size(418, 312);
			this.GroupBox2.TabIndex = 13;
			this.GroupBox2.TabStop = false;
			this.GroupBox2.Text = "รายการที่เลือก";
			this.PrintDialog1.UseEXDialog = true;
			this.col_selected.FalseValue = "0";
			this.col_selected.HeaderText = "";
			this.col_selected.Name = "col_selected";
			this.col_selected.Resizable = DataGridViewTriState.True;
			this.col_selected.SortMode = DataGridViewColumnSortMode.Automatic;
			this.col_selected.TrueValue = "1";
			this.col_selected.Width = 20;
			dataGridViewCellStyle2.Alignment = DataGridViewContentAlignment.MiddleCenter;
			dataGridViewCellStyle2.BackColor = Color.White;
			dataGridViewCellStyle2.NullValue = RuntimeHelpers.GetObjectValue(resources.GetObject("DataGridViewCellStyle2.NullValue"));
			dataGridViewCellStyle2.SelectionBackColor = Color.White;
			this.ColBom_Pic.DefaultCellStyle = dataGridViewCellStyle2;
			this.ColBom_Pic.HeaderText = " BOM ";
			this.ColBom_Pic.Image = Resources.bomb;
			this.ColBom_Pic.ImageLayout = DataGridViewImageCellLayout.Stretch;
			this.ColBom_Pic.Name = "ColBom_Pic";
			this.ColBom_Pic.Resizable = DataGridViewTriState.True;
			this.ColBom_Pic.SortMode = DataGridViewColumnSortMode.Automatic;
			this.ColBom_Pic.Visible = false;
			this.ColBom_Pic.Width = 60;
			this.ColumnSKU_Index.DataPropertyName = "Sku_Index";
			this.ColumnSKU_Index.HeaderText = "SKU_Index";
			this.ColumnSKU_Index.Name = "ColumnSKU_Index";
			this.ColumnSKU_Index.ReadOnly = true;
			this.ColumnSKU_Index.Visible = false;
			this.ColumnSKU_ID.DataPropertyName = "Sku_Id";
			this.ColumnSKU_ID.FillWeight = 110f;
			this.ColumnSKU_ID.HeaderText = "รหัส SKU";
			this.ColumnSKU_ID.Name = "ColumnSKU_ID";
			this.ColumnSKU_ID.ReadOnly = true;
			this.ColumnSKU_ID.Width = 110;
			this.ColumnBarcode1.DataPropertyName = "Barcode1";
			this.ColumnBarcode1.HeaderText = "Barcode";
			this.ColumnBarcode1.Name = "ColumnBarcode1";
			this.ColumnProduct_Index.DataPropertyName = "Product_Index";
			this.ColumnProduct_Index.HeaderText = "Product_Index";
			this.ColumnProduct_Index.Name = "ColumnProduct_Index";
			this.ColumnProduct_Index.Visible = false;
			this.ColumnProduct_Id.DataPropertyName = "Product_ID";
			this.ColumnProduct_Id.FillWeight = 110f;
			this.ColumnProduct_Id.HeaderText = "รหัสสินค้า";
			this.ColumnProduct_Id.Name = "ColumnProduct_Id";
			this.ColumnProduct_Id.ReadOnly = true;
			this.ColumnProduct_Id.Visible = false;
			this.ColumnProduct_Id.Width = 110;
			this.ColumnDes.DataPropertyName = "Str1";
			this.ColumnDes.FillWeight = 200f;
			this.ColumnDes.HeaderText = "ชื่อรายการ (ไทย)";
			this.ColumnDes.Name = "ColumnDes";
			this.ColumnDes.ReadOnly = true;
			this.ColumnDes.Width = 200;
			this.ColumnProduct.DataPropertyName = "Product_Name_th";
			this.ColumnProduct.HeaderText = "ชื่อสินค้า (ไทย)";
			this.ColumnProduct.Name = "ColumnProduct";
			this.ColumnProduct.ReadOnly = true;
			this.ColumnProduct.Visible = false;
			this.ColumnProduct.Width = 120;
			this.ColumnPackage_Index.DataPropertyName = "Package_Index";
			this.ColumnPackage_Index.HeaderText = "Package_Index";
			this.ColumnPackage_Index.Name = "ColumnPackage_Index";
			this.ColumnPackage_Index.Visible = false;
			this.ColumnPackage.DataPropertyName = "Expr5";
			this.ColumnPackage.FillWeight = 80f;
			this.ColumnPackage.HeaderText = "หน่วยหลัก";
			this.ColumnPackage.Name = "ColumnPackage";
			this.ColumnPackage.ReadOnly = true;
			this.ColumnPackage.Width = 80;
			this.ColumnSize.DataPropertyName = "Expr3";
			this.ColumnSize.HeaderText = "ขนาด";
			this.ColumnSize.Name = "ColumnSize";
			this.ColumnSize.ReadOnly = true;
			this.ColumnSize.Visible = false;
			this.ColumnWeight.DataPropertyName = "Max_Weight";
			this.ColumnWeight.FillWeight = 130f;
			this.ColumnWeight.HeaderText = "น้ำหนัก/หน่วย (kg.)";
			this.ColumnWeight.Name = "ColumnWeight";
			this.ColumnWeight.ReadOnly = true;
			this.ColumnWeight.Visible = false;
			this.ColumnWeight.Width = 130;
			this.ColumnMin.DataPropertyName = "Min_Qty";
			this.ColumnMin.HeaderText = "จำนวนต่ำสุด";
			this.ColumnMin.Name = "ColumnMin";
			this.ColumnMin.Visible = false;
			this.ColumnMax.DataPropertyName = "Max_Qty";
			this.ColumnMax.HeaderText = "จำนวนสูงสุด";
			this.ColumnMax.Name = "ColumnMax";
			this.ColumnMax.Visible = false;
			this.ColBom_Index.DataPropertyName = "PackingBom_Index";
			this.ColBom_Index.HeaderText = "Bom_Index";
			this.ColBom_Index.Name = "ColBom_Index";
			this.ColBom_Index.Visible = false;
			base.AutoScaleDimensions = new SizeF(6f, 13f);
			base.AutoScaleMode = AutoScaleMode.Font;
			base.ClientSize = new Size(860, 485);
			base.Controls.Add(this.GroupBox2);
			base.Controls.Add(this.GroupBox1);
			base.Controls.Add(this.btnPrint);
			base.Controls.Add(this.btnExit);
			base.Controls.Add(this.grbPageEng);
			base.Controls.Add(this.txtSearchPackage);
			base.Controls.Add(this.cbSearchSelectLang);
			base.Controls.Add(this.gbSearch);
			base.Controls.Add(this.cbOperator);
			base.Controls.Add(this.txtSearchSKUName);
			base.Controls.Add(this.txtSearchSKUID);
			base.Controls.Add(this.lbSearchProduct);
			base.Controls.Add(this.txtSearchProductID);
			base.Controls.Add(this.txtSearchUnitWeight);
			base.Controls.Add(this.lbSearchPackage);
			base.Controls.Add(this.lbSearchUnitWeight);
			base.Controls.Add(this.lblSerchSKUID);
			base.Controls.Add(this.txtSearchSize);
			base.Controls.Add(this.lbSearchProductID);
			base.Controls.Add(this.lblSearchSize);
			base.FormBorderStyle = FormBorderStyle.FixedSingle;
			base.MaximizeBox = false;
			base.MinimizeBox = false;
			base.Name = "frmPrintBarcode";
			base.ShowInTaskbar = false;
			base.StartPosition = FormStartPosition.CenterScreen;
			this.Text = "พิมพ์บาร์โค็ด";
			this.gbSearch.ResumeLayout(false);
			this.gbSearch.PerformLayout();
			this.grbPageEng.ResumeLayout(false);
			this.grbPageEng.PerformLayout();
			((ISupportInitialize)this.grdSKU).EndInit();
			((ISupportInitialize)this.grdListOfSelectedSKU).EndInit();
			this.GroupBox1.ResumeLayout(false);
			this.GroupBox2.ResumeLayout(false);
			base.ResumeLayout(false);
			base.PerformLayout();
		}

		/// <summary>
		/// Clears both the search and the selection. It drops the filter flag, empties the
		/// selected-SKU grid, blanks the text boxes and combo boxes inside gbSearch, and reloads
		/// the unfiltered first grid.
		/// </summary>
		private void btnClear_Search_Click(object sender, EventArgs e)
		{
			IEnumerator enumerator = null;
			Control control = null;
			try
			{
				this.gboolSearch = false;
				// Removes rows from the last index down to 0, so each RemoveAt leaves the indexes
				// still to be visited unchanged.
				int rowIndex = this.grdListOfSelectedSKU.Rows.Count - 1;
				while (rowIndex >= 0)
				{
					this.grdListOfSelectedSKU.Rows.RemoveAt(rowIndex);
					rowIndex += -1;
				}
				// Only controls placed directly inside gbSearch are cleared; search boxes parented
				// to the form keep their text.
				enumerator = this.gbSearch.Controls.GetEnumerator();
				try
				{
					while (enumerator.MoveNext())
					{
						control = (Control)enumerator.Current;
						if (control is TextBox)
						{
							control.Text = string.Empty;
						}
						else
						{
							if (control is ComboBox)
							{
								control.Text = string.Empty;
							}
						}
					}
				}
				finally
				{
					if (enumerator is IDisposable)
					{
						(enumerator as IDisposable).Dispose();
					}
				}
				// gboolSearch is already false here, so the reload shows every SKU, with no row
				// ticked because the selected grid is now empty.
				this.ShowGrdSKU();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				W_Language.W_MSG_Error(ex.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Runs two ms_SKU queries with the same condition: a count that sizes the pager, then the
		/// page fetch bounded by gintRowStart..gintRowEnd. Afterwards it marks BOM rows and
		/// re-ticks SKUs already in the selected list. Exceptions from Calculate_Paging are raised
		/// before the try block, so they reach the calling event handler's catch rather than this
		/// method's.
		/// </summary>
		public void ShowGrdSKU()
		{
			IEnumerator enumerator = null;
			DataRow dataRow = null;
			ms_SKU ms_SKU = new ms_SKU(ms_SKU.enuOperation_Type.oper_Read);
			DataTable dataTable = new DataTable();
			string conditionSearch = "";
			// With gboolSearch false the condition stays empty, so both the count and the page
			// query cover all SKUs.
			if (this.gboolSearch)
			{
				conditionSearch = this.GetConditionSearch();
			}
			ms_SKU.SearchData_Count(conditionSearch);
			dataTable = ms_SKU.DataTable;
			if (dataTable.Rows.Count > 0)
			{
				// The count query returns its total in the Row_Total column of the first row. With
				// no rows the total falls back to 0, which Calculate_Paging treats as a single
				// page.
				this.txtRowCount.Text = dataTable.Rows[0]["Row_Total"].ToString();
			}
			else
			{
				this.txtRowCount.Text = Conversions.ToString(0);
			}
			// Must run after txtRowCount is updated and before SearchData_Sku, because it computes
			// the row range that the page query uses.
			this.Calculate_Paging();
			// Unbinds the grid before the page is reloaded; the new table is bound a few lines
			// below.
			this.grdSKU.DataSource = null;
			ms_SKU = new ms_SKU(ms_SKU.enuOperation_Type.oper_Read);
			DataTable skuTable = new DataTable();
			tb_PackingBom tb_PackingBom = new tb_PackingBom();
			try
			{
				ms_SKU.SearchData_Sku("", conditionSearch, this.gintRowStart, this.gintRowEnd);
				skuTable = ms_SKU.DataTable;
				this.grdSKU.DataSource = skuTable;
				// rowIndex walks the grid rows in step with the table rows. This relies on the
				// freshly bound grid having one row per table row in the same order, which holds
				// because the grid is bound just above and not yet sorted.
				int rowIndex = 0;
				enumerator = skuTable.Rows.GetEnumerator();
				try
				{
					while (enumerator.MoveNext())
					{
						dataRow = (DataRow)enumerator.Current;
						// A non-blank PackingBom_Index marks the SKU as having a BOM, and its
						// picture cell gets the bomb image. A DBNull index converts to "" and
						// leaves the cell unchanged.
						if (Operators.CompareString(this.grdSKU.Rows[rowIndex].Cells["colBom_Index"].Value.ToString().Trim(), "", false) != 0)
						{
							this.grdSKU.Rows[rowIndex].Cells["colBom_Pic"].Value = Resources.bomb;
						}
						rowIndex++;
					}
				}
				finally
				{
					if (enumerator is IDisposable)
					{
						(enumerator as IDisposable).Dispose();
					}
				}
				this.grdSKU.Update();
				this.grdSKU.Refresh();
				// Ticks every row on the new page whose SKU ID is already in the selected grid, so
				// ticks survive paging and searching. col_SKU_Index in the selected grid holds the
				// ColumnSKU_ID value, so the two compare directly. This is a nested scan: 50 page
				// rows and 10 selected rows mean 500 comparisons.
				int lastSelectedRow = this.grdListOfSelectedSKU.Rows.Count - 1;
				int i = 0;
				while (i <= lastSelectedRow)
				{
					int lastSkuRow = this.grdSKU.Rows.Count - 1;
					int j = 0;
					while (j <= lastSkuRow)
					{
						if (Operators.ConditionalCompareObjectEqual(this.grdSKU.Rows[j].Cells["ColumnSKU_ID"].Value, this.grdListOfSelectedSKU.Rows[i].Cells["col_SKU_Index"].Value, false))
						{
							this.grdSKU.Rows[j].Cells["col_selected"].Value = true;
							this.grdSKU.EndEdit();
						}
						j++;
					}
					i++;
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				W_Language.W_MSG_Error(ex.Message);
				ProjectData.ClearProjectError();
			}
			finally
			{
				skuTable = null;
				ms_SKU = null;
			}
			// Clears the default row highlight so no row looks chosen after a reload.
			this.grdSKU.ClearSelection();
		}

		/// <summary>
		/// Turns filtering on and resets to page 1, so a new search always starts at the first row
		/// range rather than a page that may not exist in the smaller result.
		/// </summary>
		private void btnSearch_Click(object sender, EventArgs e)
		{
			try
			{
				this.gboolSearch = true;
				this.txtPageIndex.Text = Conversions.ToString(1);
				this.ShowGrdSKU();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				W_Language.W_MSG_Error(ex.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Jumps to page 1; Calculate_Paging then sets rows 1..rowsPerPage and disables the first
		/// and previous buttons.
		/// </summary>
		private void btnPageFirst_Click(object sender, EventArgs e)
		{
			try
			{
				this.txtPageIndex.Text = Conversions.ToString(1);
				this.ShowGrdSKU();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				W_Language.W_MSG_Error(ex.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Decrements the page number held as text, for example "3" becomes "2". Calculate_Paging
		/// disables this button on page 1, so the value does not normally drop below 1 from here.
		/// </summary>
		private void btnPagePrev_Click(object sender, EventArgs e)
		{
			try
			{
				this.txtPageIndex.Text = Conversions.ToString(Conversions.ToDouble(this.txtPageIndex.Text) - 1.0);
				this.ShowGrdSKU();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				W_Language.W_MSG_Error(ex.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Increments the page number held as text; Calculate_Paging disables this button on the
		/// last page.
		/// </summary>
		private void btnPageNext_Click(object sender, EventArgs e)
		{
			try
			{
				this.txtPageIndex.Text = Conversions.ToString(Conversions.ToDouble(this.txtPageIndex.Text) + 1.0);
				this.ShowGrdSKU();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				W_Language.W_MSG_Error(ex.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Copies the total page count into the page box, so the next load fetches the final row
		/// range.
		/// </summary>
		private void btnPageLast_Click(object sender, EventArgs e)
		{
			try
			{
				this.txtPageIndex.Text = this.txtTotalPage.Text;
				this.ShowGrdSKU();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				W_Language.W_MSG_Error(ex.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Returns either "" or one clause starting with " AND ", chosen by
		/// cboSearch.SelectedIndex: 0 matches ms_SKU.SKU_Id exactly, 1 matches ms_SKU.Str1 as a
		/// prefix with LIKE, and 2 matches ms_SKU.Barcode1 exactly. A blank key or any other index,
		/// including -1 for no selection, yields "". Single quotes in the key are doubled before
		/// being placed inside the quoted literal, so O'Neil becomes 'O''Neil'.
		/// </summary>
		private string GetConditionSearch()
		{
			string condition = "";
			int selectedIndex = this.cboSearch.SelectedIndex;
			if (selectedIndex != 0)
			{
				if (selectedIndex != 1)
				{
					if (selectedIndex == 2)
					{
						if (Operators.CompareString(this.txtSearchKey.Text.Trim(), "", false) != 0)
						{
							condition = condition + " AND (ms_SKU.Barcode1 = '" + this.txtSearchKey.Text.Trim().Replace("'", "''") + "')";
						}
					}
				}
				else
				{
					if (Operators.CompareString(this.txtSearchKey.Text.Trim(), "", false) != 0)
					{
						// The % is appended after the key only, so "AB" matches names beginning
						// with AB but not names merely containing it.
						condition = condition + " AND (ms_SKU.Str1 LIKE '" + this.txtSearchKey.Text.Trim().Replace("'", "''") + "%')";
					}
				}
			}
			else
			{
				if (Operators.CompareString(this.txtSearchKey.Text.Trim(), "", false) != 0)
				{
					condition = condition + " AND (ms_SKU.SKU_Id = '" + this.txtSearchKey.Text.Trim().Replace("'", "''") + "')";
				}
			}
			return condition;
		}

		/// <summary>
		/// Derives the total page count and the 1-based inclusive row range from the row total, the
		/// page size and the page number, and enables the navigation buttons to match. Parse
		/// failures are rethrown to the caller.
		/// </summary>
		private void Calculate_Paging()
		{
			try
			{
				int rowCount = Conversions.ToInteger(this.txtRowCount.Text);
				int rowsPerPage = Conversions.ToInteger(this.cboRowPerPage.Text);
				// Zero rows or a total that fits on one page gives exactly one page and forces the
				// page number back to 1. The | here evaluates both comparisons, with the same
				// result as ||.
				if (rowCount == 0 | rowCount <= rowsPerPage)
				{
					this.txtTotalPage.Text = Conversions.ToString(1);
					this.txtPageIndex.Text = Conversions.ToString(1);
				}
				else
				{
					// Math.Round uses banker's rounding, so the count can come out one short; the
					// check below corrects it. For 120 rows at 50 per page, Round(2.4)=2 and
					// 2*50=100<120, giving 3. For 125 rows, Round(2.5)=2, again corrected to 3.
					// For 130 rows, Round(2.6)=3 and 150>=130, so it stays 3.
					this.txtTotalPage.Text = Conversions.ToString(checked((int)Math.Round((double)rowCount / (double)rowsPerPage)));
					if (Conversions.ToInteger(this.txtTotalPage.Text) * rowsPerPage < rowCount)
					{
						this.txtTotalPage.Text = Conversions.ToString(Conversions.ToInteger(this.txtTotalPage.Text) + 1);
					}
				}
				// A non-numeric page box, such as empty text, is replaced by 1 before it is parsed
				// below.
				this.txtPageIndex.Text = Conversions.ToString(RuntimeHelpers.GetObjectValue(Interaction.IIf(Versioned.IsNumeric(this.txtPageIndex.Text), this.txtPageIndex.Text, 1)));
				if (Conversions.ToInteger(this.txtPageIndex.Text) == 1)
				{
					this.gintRowStart = 1;
					this.gintRowEnd = rowsPerPage;
					this.btnPagePrev.Enabled = false;
					this.btnPageFirst.Enabled = false;
				}
				else
				{
					// For a page other than 1, the range ends at page*size and starts size-1 rows
					// earlier. Page 2 at 50 per page gives rows 51..100; page 3 at 100 per page
					// gives rows 201..300.
					this.gintRowEnd = Conversions.ToInteger(this.txtPageIndex.Text) * rowsPerPage;
					this.gintRowStart = this.gintRowEnd - rowsPerPage + 1;
					this.btnPagePrev.Enabled = true;
					this.btnPageFirst.Enabled = true;
				}
				// On the last page, next and last are disabled. With a single page both this and
				// the page-1 branch apply, so all four buttons end up disabled.
				if (Conversions.ToInteger(this.txtPageIndex.Text) == Conversions.ToInteger(this.txtTotalPage.Text))
				{
					this.btnPageNext.Enabled = false;
					this.btnPageLast.Enabled = false;
				}
				else
				{
					this.btnPageNext.Enabled = true;
					this.btnPageLast.Enabled = true;
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				// Rethrows to ShowGrdSKU's caller; each calling event handler shows the error
				// message.
				throw ex;
			}
		}

		/// <summary>
		/// Chooses the first page-size item (50 rows) and the name search mode, then loads the
		/// first page. Setting SelectedIndex from code does not raise SelectionChangeCommitted, so
		/// no extra load occurs. AutoGenerateColumns is turned off before binding, so only the
		/// designer columns appear and they map to result fields by DataPropertyName.
		/// </summary>
		private void frmPrintBarcode_Load(object sender, EventArgs e)
		{
			try
			{
				this.btnPagePrev.Enabled = true;
				this.cboRowPerPage.SelectedIndex = 0;
				this.cboSearch.SelectedIndex = 1;
				this.grdSKU.AutoGenerateColumns = false;
				this.ShowGrdSKU();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				W_Language.W_MSG_Error(ex.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Closes the form; errors raised while closing are shown as messages.
		/// </summary>
		private void btnExit_Click(object sender, EventArgs e)
		{
			try
			{
				this.Close();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				W_Language.W_MSG_Error(ex.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Selects a printer, then drives BarTender once per label copy. With USE_DEFAULT_PRINTER
		/// on, the configured printer name becomes the Windows default. Otherwise the user picks a
		/// printer in the dialog, and cancelling returns before any BarTender work starts. The
		/// template is then opened and filled for each selected row.
		/// </summary>
		private void btnPrint_Click(object sender, EventArgs e)
		{
			PrintDocument printDocument = new PrintDocument();
			int count = PrinterSettings.InstalledPrinters.Count;
			config_CustomSetting config_CustomSetting = new config_CustomSetting();
			if (config_CustomSetting.getConfig_Key_USE("USE_DEFAULT_PRINTER"))
			{
				this.SetDefaultPrinter(this._Printer_Barcode_Name, "", "");
			}
			else
			{
				this.PrintDialog1.AllowSomePages = true;
				this.PrintDialog1.ShowHelp = true;
				this.PrintDialog1.Document = this.docToPrint;
				DialogResult dialogResult = this.PrintDialog1.ShowDialog();
				if (dialogResult == DialogResult.OK)
				{
					// Builds the same "name,driver,port" Device format as SetDefaultPrinter, with
					// driver and port empty, so the picked printer becomes the Windows default
					// before BarTender starts.
					string printerName = this.PrintDialog1.Document.PrinterSettings.PrinterName + ",,";
					string section = "windows";
					string keyName = "Device";
					WriteProfileString(ref section, ref keyName, ref printerName);
				}
				else
				{
					return;
				}
			}
			checked
			{
				// The configured template name is taken as relative to the application base
				// directory; an empty setting leaves just the directory path.
				string templateFile = Conversions.ToString(this.GetItemBarcode_TemplateFile());
				string templatePath = AppDomain.CurrentDomain.BaseDirectory + templateFile;
				try
				{
					this.btApp = new ApplicationClass();
					this.btFormat = this.btApp.Formats.Open(templatePath, false, "");
					int lastRow = this.grdListOfSelectedSKU.Rows.Count - 1;
					int i = 0;
					while (i <= lastRow)
					{
						// col_count gives the number of copies for the row: a count of 3 means
						// three SetNamedSubStringValue/PrintOut rounds, and 0 prints nothing for
						// that row. The name and barcode are set again before every copy.
						int labelCount = Conversions.ToInteger(this.grdListOfSelectedSKU.Rows[i].Cells["col_count"].Value.ToString());
						int j = 1;
						while (j <= labelCount)
						{
							// The lblSKU_Name and lblBarcode substring names must exist in the
							// template, and the text comes from the selected grid's name and
							// barcode cells.
							this.btFormat.SetNamedSubStringValue("lblSKU_Name", this.grdListOfSelectedSKU.Rows[i].Cells["col_Product_Name"].Value.ToString());
							this.btFormat.SetNamedSubStringValue("lblBarcode", this.grdListOfSelectedSKU.Rows[i].Cells["col_Selected_Barcode"].Value.ToString());
							this.btFormat.PrintOut(false, false);
							j++;
						}
						i++;
					}
					// The template is closed without saving so the filled-in values never
					// overwrite it. Nulling btApp afterwards makes the finally block skip its
					// second quit on the normal path.
					this.btFormat.Close(BtSaveOptions.btDoNotSaveChanges);
					this.btApp.DBtApplication_Quit(BtSaveOptions.btSaveChanges);
					this.btApp = null;
					this.btFormat = null;
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					W_Language.W_MSG_Error(ex.ToString());
					ProjectData.ClearProjectError();
				}
				finally
				{
					// Reached with btApp still set only when an exception interrupted printing.
					// BarTender is then told to quit without saving, and any error from that quit
					// is ignored so the original error message stays the one shown.
					if (this.btApp != null)
					{
						try
						{
							this.btApp.DBtApplication_Quit(BtSaveOptions.btDoNotSaveChanges);
						}
						catch (Exception)
						{
						}
					}
					this.btApp = null;
					this.btFormat = null;
				}
			}
		}

		/// <summary>
		/// Rejects a label count that is not numeric or is negative by showing message 52. The cell
		/// keeps the value that was typed. An empty cell has a null Value, so ToString throws and
		/// the catch shows the exception instead.
		/// </summary>
		private void grdlistOfSelectedSKU_CellEndEdit(object sender, DataGridViewCellEventArgs e)
		{
			try
			{
				string countText = this.grdListOfSelectedSKU.Rows[this.grdListOfSelectedSKU.CurrentRow.Index].Cells["col_count"].Value.ToString();
				if (!Versioned.IsNumeric(countText))
				{
					W_Language.W_MSG_Information_ByIndex(Conversions.ToString(52));
					return;
				}
				if (Conversions.ToDouble(countText) < 0.0)
				{
					W_Language.W_MSG_Information_ByIndex(Conversions.ToString(52));
					return;
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				W_Language.W_MSG_Error(ex.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Returns to page 1 because the current page may not exist under the new page size, then
		/// reloads.
		/// </summary>
		private void cboRowPerPage_SelectionChangeCommitted(object sender, EventArgs e)
		{
			try
			{
				this.txtPageIndex.Text = Conversions.ToString(1);
				this.ShowGrdSKU();
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				W_Language.W_MSG_Error(ex.ToString());
				ProjectData.ClearProjectError();
			}
		}

		private void grdSKU_CellMouseDoubleClick(object sender, DataGridViewCellMouseEventArgs e)
		{
			try
			{
				this.AddRemoveData(e);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				W_Language.W_MSG_Error(ex.ToString());
				ProjectData.ClearProjectError();
			}
		}

		private void grdSKU_CellMouseClick(object sender, DataGridViewCellMouseEventArgs e)
		{
			try
			{
				this.AddRemoveData(e);
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				W_Language.W_MSG_Error(ex.ToString());
				ProjectData.ClearProjectError();
			}
		}

		/// <summary>
		/// Acts only on the tick column (index 0) and data rows; RowIndex -1 is the header. It
		/// flips the tick, then makes the selected grid match. When ticked and not yet listed, a
		/// row is appended with count 1. When unticked, the first selected row with the same SKU ID
		/// is removed.
		/// </summary>
		private void AddRemoveData(DataGridViewCellMouseEventArgs e)
		{
			checked
			{
				try
				{
					if (e.ColumnIndex == 0 && e.RowIndex >= 0)
					{
						this.grdSKU.Rows[e.RowIndex].Cells["col_selected"].Value = Operators.NotObject(this.grdSKU.Rows[e.RowIndex].Cells["col_selected"].Value);
						if (Operators.ConditionalCompareObjectEqual(this.grdSKU.Rows[e.RowIndex].Cells["col_selected"].Value, true, false))
						{
							if (!this.CheckDuplicateData(Conversions.ToString(this.grdSKU.Rows[e.RowIndex].Cells["ColumnSKU_ID"].Value)))
							{
								DataGridView selectedGrid = this.grdListOfSelectedSKU;
								// col_NO takes the row count after the add, which is the new row's
								// 1-based position: with two rows already listed, the new row gets
								// 3.
								int index = selectedGrid.Rows.Add();
								selectedGrid.Rows[index].Cells["col_NO"].Value = selectedGrid.Rows.Count;
								selectedGrid.Rows[index].Cells["col_SKU_Index"].Value = RuntimeHelpers.GetObjectValue(this.grdSKU.Rows[e.RowIndex].Cells["ColumnSKU_ID"].Value);
								// The product name copied into the selected list comes from
								// ColumnProduct, the Product_Name_th field, and is what prints in
								// lblSKU_Name.
								selectedGrid.Rows[index].Cells["col_Product_Name"].Value = RuntimeHelpers.GetObjectValue(this.grdSKU.Rows[e.RowIndex].Cells["ColumnProduct"].Value);
								selectedGrid.Rows[index].Cells["col_Selected_Barcode"].Value = RuntimeHelpers.GetObjectValue(this.grdSKU.Rows[e.RowIndex].Cells["ColumnBarcode1"].Value);
								selectedGrid.Rows[index].Cells["col_count"].Value = 1;
							}
							this.grdSKU.EndEdit();
						}
						else
						{
							int lastRow = this.grdListOfSelectedSKU.Rows.Count - 1;
							int i = 0;
							while (i <= lastRow)
							{
								// Compares the SKU ID of the clicked row with each selected row's
								// col_SKU_Index, and stops after the first match so only one row
								// is removed.
								if (Operators.ConditionalCompareObjectEqual(this.grdSKU.Rows[e.RowIndex].Cells["ColumnSKU_ID"].Value, this.grdListOfSelectedSKU.Rows[i].Cells["col_SKU_Index"].Value, false))
								{
									this.grdListOfSelectedSKU.Rows.RemoveAt(i);
									this.grdSKU.EndEdit();
									break;
								}
								i++;
							}
						}
					}
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					throw ex;
				}
			}
		}

		/// <summary>
		/// Linear scan of the selected grid. It returns true as soon as a row's col_SKU_Index
		/// equals the given SKU ID, and false for an empty grid or no match; AddRemoveData uses it
		/// to avoid listing the same SKU twice.
		/// </summary>
		private bool CheckDuplicateData(string pstrSKU_Index)
		{
			checked
			{
				try
				{
					int lastRow = this.grdListOfSelectedSKU.Rows.Count - 1;
					int i = 0;
					while (i <= lastRow)
					{
						if (Operators.ConditionalCompareObjectEqual(pstrSKU_Index, this.grdListOfSelectedSKU.Rows[i].Cells["col_SKU_Index"].Value, false))
						{
							return true;
						}
						i++;
					}
					return false;
				}
				catch (Exception ex)
				{
					ProjectData.SetProjectError(ex);
					throw ex;
				}
			}
		}

		/// <summary>
		/// Reads the DEFAULT_BARCODE_SKU_TEMPLATE setting and returns the Config_Value of its first
		/// row. With no row, or after an error that has already been shown, it returns "", which
		/// btnPrint_Click turns into just the base directory path.
		/// </summary>
		private object GetItemBarcode_TemplateFile()
		{
			string templateFile = "";
			config_CustomSetting config_CustomSetting = new config_CustomSetting();
			DataTable dataTable = new DataTable();
			try
			{
				config_CustomSetting.GetConfig_Value("DEFAULT_BARCODE_SKU_TEMPLATE", "");
				dataTable = config_CustomSetting.DataTable;
				if (dataTable.Rows.Count > 0)
				{
					templateFile = dataTable.Rows[0]["Config_Value"].ToString();
				}
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				W_Language.W_MSG_Error(ex.Message);
				ProjectData.ClearProjectError();
			}
			finally
			{
				dataTable = null;
				config_CustomSetting = null;
			}
			return templateFile;
		}

		/// <summary>
		/// Joins the three parts with commas and writes them as windows/Device. With empty driver
		/// and port, "P1" becomes "P1,,", the same shape the print dialog branch writes.
		/// </summary>
		private void SetDefaultPrinter(string PrinterName, string DriverName, string PrinterPort)
		{
			string device = PrinterName + "," + DriverName + "," + PrinterPort;
			string section = "windows";
			string keyName = "Device";
			WriteProfileString(ref section, ref keyName, ref device);
		}

		/// <summary>
		/// Assigning this property also moves the PrintPage handler to the new document; the
		/// constructor sets it once, and btnPrint_Click hands it to PrintDialog1.
		/// </summary>
		private PrintDocument docToPrint
		{
			[CompilerGenerated]
			get
			{
				return this._docToPrint;
			}
			[MethodImpl(MethodImplOptions.Synchronized), CompilerGenerated]
			set
			{
				PrintPageEventHandler handler = new PrintPageEventHandler(this.document_PrintPage);
				if (this._docToPrint != null)
				{
					this._docToPrint.PrintPage -= handler;
				}
				this._docToPrint = value;
				if (this._docToPrint != null)
				{
					this._docToPrint.PrintPage += handler;
				}
			}
		}

		/// <summary>
		/// Draws one fixed line of text in 35pt Arial at (10,10) for each page printed from
		/// docToPrint.
		/// </summary>
		private void document_PrintPage(object sender, PrintPageEventArgs e)
		{
			string s = "In document_PrintPage method.";
			Font font = new Font("Arial", 35f, FontStyle.Regular);
			e.Graphics.DrawString(s, font, Brushes.Black, 10f, 10f);
		}
	}
}
