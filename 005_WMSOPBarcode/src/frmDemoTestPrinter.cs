/*
 * A Windows Forms screen that lets the user search SKU records page by page, tick rows to build a
 * print list, and print BarTender labels for that list. Every reload goes through ShowGrdSKU,
 * which runs a count query, has Calculate_Paging turn the count and the current page into a row
 * range, and then fetches only that range. The form-level row range, the search flag and the
 * page-number text box are the state that the paging buttons, the search buttons and ShowGrdSKU
 * share. Clicking a row in grdSKU adds the SKU to grdlistOfSelectedSKU or removes it.
 * btnPrint_Click sends each listed SKU to the label template once per copy requested in its count
 * cell.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Data;
using System.Diagnostics;
using System.Drawing;
using System.Globalization;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using GarteMex;
using WMS_SM_Formula;

namespace WMS_OP_Barcode
{
    public class frmDemoTestPrinter : System.Windows.Forms.Form
    {
        private IContainer components;

        internal System.Windows.Forms.Button btnPrint;
        internal System.Windows.Forms.GroupBox grbPageEng;
        internal System.Windows.Forms.TextBox txtTotalPage;
        internal System.Windows.Forms.TextBox txtPageIndex;
        internal System.Windows.Forms.Label lblSplit;
        internal System.Windows.Forms.Button btnPageLast;
        internal System.Windows.Forms.Button btnPageNext;
        internal System.Windows.Forms.Button btnPagePrev;
        internal System.Windows.Forms.Button btnPageFirst;
        internal System.Windows.Forms.Label lblRowPage;
        internal System.Windows.Forms.ComboBox cboRowPerPage;
        internal System.Windows.Forms.TextBox txtRowCount;
        internal System.Windows.Forms.Label lblrow;
        internal System.Windows.Forms.Label lbltotal;
        internal System.Windows.Forms.DataGridView grdlistOfSelectedSKU;
        internal System.Windows.Forms.DataGridView grdSKU;
        internal System.Windows.Forms.Button btnExit;
        internal System.Windows.Forms.Button btnClear_Search;
        internal System.Windows.Forms.Button btnSearch;
        internal System.Windows.Forms.ComboBox cbSearchSelectLang;
        internal System.Windows.Forms.Label lbSkuIndex;
        internal System.Windows.Forms.ComboBox cbOperator;
        internal System.Windows.Forms.TextBox txtSearchPackage;
        internal System.Windows.Forms.TextBox txtSearchSKUName;
        internal System.Windows.Forms.TextBox txtSearchProductID;
        internal System.Windows.Forms.CheckBox chkBOMOnly;
        internal System.Windows.Forms.GroupBox gbSearch;
        internal System.Windows.Forms.Label lbSearchPackage;
        internal System.Windows.Forms.Label lbSearchProduct;
        internal System.Windows.Forms.Label lbSearchProductID;
        internal System.Windows.Forms.TextBox txtSearchUnitWeight;
        internal System.Windows.Forms.Label lbSearchUnitWeight;
        internal System.Windows.Forms.TextBox txtSearchSize;
        internal System.Windows.Forms.Label lblSearchSize;
        internal System.Windows.Forms.TextBox txtSearchSKUID;
        internal System.Windows.Forms.Label lblSerchSKUID;
        internal System.Windows.Forms.DataGridViewCheckBoxColumn col_selected;
        internal System.Windows.Forms.DataGridViewTextBoxColumn ColumnSKU_Index;
        internal System.Windows.Forms.DataGridViewTextBoxColumn ColumnSKU_ID;
        internal System.Windows.Forms.DataGridViewTextBoxColumn ColumnProduct_Index;
        internal System.Windows.Forms.DataGridViewTextBoxColumn ColumnProduct_Id;
        internal System.Windows.Forms.DataGridViewTextBoxColumn ColumnDes;
        internal System.Windows.Forms.DataGridViewTextBoxColumn ColumnProduct;
        internal System.Windows.Forms.DataGridViewTextBoxColumn ColumnPackage_Index;
        internal System.Windows.Forms.DataGridViewTextBoxColumn ColumnPackage;
        internal System.Windows.Forms.DataGridViewTextBoxColumn ColumnSize;
        internal System.Windows.Forms.DataGridViewTextBoxColumn ColumnWeight;
        internal System.Windows.Forms.DataGridViewTextBoxColumn ColumnMin;
        internal System.Windows.Forms.DataGridViewTextBoxColumn ColumnMax;
        internal System.Windows.Forms.DataGridViewTextBoxColumn ColBom_Index;
        internal System.Windows.Forms.DataGridViewTextBoxColumn col_NO;
        internal System.Windows.Forms.DataGridViewTextBoxColumn col_SKU_Index;
        internal System.Windows.Forms.DataGridViewTextBoxColumn col_Product_Name;
        internal System.Windows.Forms.DataGridViewTextBoxColumn col_Order_ID;
        internal System.Windows.Forms.DataGridViewTextBoxColumn col_count;

        /// <summary>
        /// Mode is public and is not read or written by any method in this form.
        /// </summary>
        public int Mode = 0;
        /// <summary>
        /// First row of the 1-based, inclusive range passed to SearchData_Sku. Calculate_Paging
        /// recomputes it before each page query.
        /// </summary>
        private int gintRowStart;
        /// <summary>
        /// Last row of that inclusive range. For page 3 at 50 rows per page, Calculate_Paging sets
        /// 150 here and 101 in gintRowStart.
        /// </summary>
        private int gintRowEnd;
        /// <summary>
        /// When true, ShowGrdSKU builds a filter from the search controls. Search sets it, Clear
        /// resets it, and the paging buttons leave it alone, so a filter stays in force across
        /// pages.
        /// </summary>
        private bool gboolSearch;
        /// <summary>
        /// BarTender automation objects. They are set only while btnPrint_Click runs and are nulled
        /// again on every path out of it.
        /// </summary>
        private BarTender.ApplicationClass btApp;
        private BarTender.Format btFormat;

        public frmDemoTestPrinter()
        {
            // The Load handler is attached before InitializeComponent, so the first grid load
            // waits until all controls exist.
            Load += new EventHandler(this.frmPrintBarcode_Load);
            // The 1 to 50 default matches the first rows-per-page choice. Calculate_Paging
            // overwrites it on the first load anyway.
            gintRowStart = 1;
            gintRowEnd = 50;
            gboolSearch = false;
            this.InitializeComponent();
        }

        [DebuggerNonUserCode]
        protected override void Dispose(bool disposing)
        {
            if (disposing && (this.components != null))
            {
                this.components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Designer-built layout. The grdSKU columns bind by DataPropertyName to fields of the SKU
        /// query, and only the tick column is left unbound. The columns of grdlistOfSelectedSKU are
        /// unbound and filled only by grdSKU_CellClick.
        /// </summary>
        [DebuggerStepThrough]
        private void InitializeComponent()
        {
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle1 = new System.Windows.Forms.DataGridViewCellStyle();
            System.Windows.Forms.DataGridViewCellStyle dataGridViewCellStyle2 = new System.Windows.Forms.DataGridViewCellStyle();
            this.btnPrint = new System.Windows.Forms.Button();
            this.grbPageEng = new System.Windows.Forms.GroupBox();
            this.txtTotalPage = new System.Windows.Forms.TextBox();
            this.btnClear_Search = new System.Windows.Forms.Button();
            this.btnExit = new System.Windows.Forms.Button();
            this.txtPageIndex = new System.Windows.Forms.TextBox();
            this.lblSplit = new System.Windows.Forms.Label();
            this.btnSearch = new System.Windows.Forms.Button();
            this.btnPageNext = new System.Windows.Forms.Button();
            this.btnPagePrev = new System.Windows.Forms.Button();
            this.lblRowPage = new System.Windows.Forms.Label();
            this.cboRowPerPage = new System.Windows.Forms.ComboBox();
            this.txtRowCount = new System.Windows.Forms.TextBox();
            this.lblrow = new System.Windows.Forms.Label();
            this.lbltotal = new System.Windows.Forms.Label();
            this.txtSearchSKUID = new System.Windows.Forms.TextBox();
            this.lblSerchSKUID = new System.Windows.Forms.Label();
            this.btnPageLast = new System.Windows.Forms.Button();
            this.btnPageFirst = new System.Windows.Forms.Button();
            this.grdlistOfSelectedSKU = new System.Windows.Forms.DataGridView();
            this.grdSKU = new System.Windows.Forms.DataGridView();
            this.cbSearchSelectLang = new System.Windows.Forms.ComboBox();
            this.lbSkuIndex = new System.Windows.Forms.Label();
            this.cbOperator = new System.Windows.Forms.ComboBox();
            this.txtSearchPackage = new System.Windows.Forms.TextBox();
            this.txtSearchSKUName = new System.Windows.Forms.TextBox();
            this.txtSearchProductID = new System.Windows.Forms.TextBox();
            this.chkBOMOnly = new System.Windows.Forms.CheckBox();
            this.gbSearch = new System.Windows.Forms.GroupBox();
            this.lbSearchPackage = new System.Windows.Forms.Label();
            this.lbSearchProduct = new System.Windows.Forms.Label();
            this.lbSearchProductID = new System.Windows.Forms.Label();
            this.txtSearchUnitWeight = new System.Windows.Forms.TextBox();
            this.lbSearchUnitWeight = new System.Windows.Forms.Label();
            this.txtSearchSize = new System.Windows.Forms.TextBox();
            this.lblSearchSize = new System.Windows.Forms.Label();
            this.col_selected = new System.Windows.Forms.DataGridViewCheckBoxColumn();
            this.ColumnSKU_Index = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.ColumnSKU_ID = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.ColumnProduct_Index = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.ColumnProduct_Id = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.ColumnDes = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.ColumnProduct = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.ColumnPackage_Index = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.ColumnPackage = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.ColumnSize = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.ColumnWeight = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.ColumnMin = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.ColumnMax = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.ColBom_Index = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.col_NO = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.col_SKU_Index = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.col_Product_Name = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.col_Order_ID = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.col_count = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.grbPageEng.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.grdlistOfSelectedSKU)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.grdSKU)).BeginInit();
            this.gbSearch.SuspendLayout();
            this.SuspendLayout();
            // 
            // btnPrint
            // 
            this.btnPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnPrint.Location = new System.Drawing.Point(45, 72);
            this.btnPrint.Name = "btnPrint";
            this.btnPrint.Size = new System.Drawing.Size(41, 21);
            this.btnPrint.TabIndex = 17;
            this.btnPrint.Text = "ปริ้น";
            this.btnPrint.UseVisualStyleBackColor = true;
            this.btnPrint.Click += new System.EventHandler(this.btnPrint_Click);
            // 
            // grbPageEng
            // 
            this.grbPageEng.Controls.Add(this.btnPrint);
            this.grbPageEng.Controls.Add(this.txtTotalPage);
            this.grbPageEng.Controls.Add(this.btnClear_Search);
            this.grbPageEng.Controls.Add(this.btnExit);
            this.grbPageEng.Controls.Add(this.txtPageIndex);
            this.grbPageEng.Controls.Add(this.lblSplit);
            this.grbPageEng.Controls.Add(this.btnSearch);
            this.grbPageEng.Controls.Add(this.btnPageNext);
            this.grbPageEng.Controls.Add(this.btnPagePrev);
            this.grbPageEng.Controls.Add(this.lblRowPage);
            this.grbPageEng.Controls.Add(this.cboRowPerPage);
            this.grbPageEng.Controls.Add(this.txtRowCount);
            this.grbPageEng.Controls.Add(this.lblrow);
            this.grbPageEng.Controls.Add(this.lbltotal);
            this.grbPageEng.Controls.Add(this.txtSearchSKUID);
            this.grbPageEng.Controls.Add(this.lblSerchSKUID);
            this.grbPageEng.Location = new System.Drawing.Point(1, 166);
            this.grbPageEng.Name = "grbPageEng";
            this.grbPageEng.Size = new System.Drawing.Size(810, 144);
            this.grbPageEng.TabIndex = 13;
            this.grbPageEng.TabStop = false;
            this.grbPageEng.Text = "การแสดงผล";
            // 
            // txtTotalPage
            // 
            this.txtTotalPage.Location = new System.Drawing.Point(92, 30);
            this.txtTotalPage.Name = "txtTotalPage";
            this.txtTotalPage.ReadOnly = true;
            this.txtTotalPage.Size = new System.Drawing.Size(24, 20);
            this.txtTotalPage.TabIndex = 6;
            // 
            // btnClear_Search
            // 
            this.btnClear_Search.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnClear_Search.Location = new System.Drawing.Point(85, 72);
            this.btnClear_Search.Name = "btnClear_Search";
            this.btnClear_Search.Size = new System.Drawing.Size(36, 21);
            this.btnClear_Search.TabIndex = 10;
            this.btnClear_Search.Text = "ล้าง";
            this.btnClear_Search.UseVisualStyleBackColor = true;
            this.btnClear_Search.Click += new System.EventHandler(this.btnClear_Search_Click);
            // 
            // btnExit
            // 
            this.btnExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnExit.Location = new System.Drawing.Point(121, 72);
            this.btnExit.Name = "btnExit";
            this.btnExit.Size = new System.Drawing.Size(41, 21);
            this.btnExit.TabIndex = 14;
            this.btnExit.Text = "ออก";
            this.btnExit.UseVisualStyleBackColor = true;
            this.btnExit.Click += new System.EventHandler(this.btnExit_Click);
            // 
            // txtPageIndex
            // 
            this.txtPageIndex.Location = new System.Drawing.Point(44, 29);
            this.txtPageIndex.Name = "txtPageIndex";
            this.txtPageIndex.Size = new System.Drawing.Size(24, 20);
            this.txtPageIndex.TabIndex = 3;
            this.txtPageIndex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // lblSplit
            // 
            this.lblSplit.AutoSize = true;
            this.lblSplit.Location = new System.Drawing.Point(74, 33);
            this.lblSplit.Name = "lblSplit";
            this.lblSplit.Size = new System.Drawing.Size(12, 13);
            this.lblSplit.TabIndex = 5;
            this.lblSplit.Text = "/";
            // 
            // btnSearch
            // 
            this.btnSearch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.btnSearch.Location = new System.Drawing.Point(159, 49);
            this.btnSearch.Name = "btnSearch";
            this.btnSearch.Size = new System.Drawing.Size(43, 21);
            this.btnSearch.TabIndex = 9;
            this.btnSearch.Text = "ค้นหา";
            this.btnSearch.UseVisualStyleBackColor = true;
            this.btnSearch.Click += new System.EventHandler(this.btnSearch_Click);
            // 
            // btnPageNext
            // 
            this.btnPageNext.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(222)));
            this.btnPageNext.Location = new System.Drawing.Point(122, 30);
            this.btnPageNext.Name = "btnPageNext";
            this.btnPageNext.Size = new System.Drawing.Size(30, 20);
            this.btnPageNext.TabIndex = 4;
            this.btnPageNext.Text = ">";
            this.btnPageNext.UseVisualStyleBackColor = true;
            this.btnPageNext.Click += new System.EventHandler(this.btnPageNext_Click);
            // 
            // btnPagePrev
            // 
            this.btnPagePrev.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(222)));
            this.btnPagePrev.Location = new System.Drawing.Point(8, 29);
            this.btnPagePrev.Name = "btnPagePrev";
            this.btnPagePrev.Size = new System.Drawing.Size(30, 20);
            this.btnPagePrev.TabIndex = 2;
            this.btnPagePrev.Text = "<";
            this.btnPagePrev.UseVisualStyleBackColor = true;
            this.btnPagePrev.Click += new System.EventHandler(this.btnPagePrev_Click);
            // 
            // lblRowPage
            // 
            this.lblRowPage.AutoSize = true;
            this.lblRowPage.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(222)));
            this.lblRowPage.Location = new System.Drawing.Point(-2, 12);
            this.lblRowPage.Name = "lblRowPage";
            this.lblRowPage.Size = new System.Drawing.Size(68, 13);
            this.lblRowPage.TabIndex = 0;
            this.lblRowPage.Text = "รายการ/หน้า";
            // 
            // cboRowPerPage
            // 
            this.cboRowPerPage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cboRowPerPage.FormattingEnabled = true;
            this.cboRowPerPage.Items.AddRange(new object[] {
            "50",
            "100",
            "200"});
            this.cboRowPerPage.Location = new System.Drawing.Point(70, 9);
            this.cboRowPerPage.Name = "cboRowPerPage";
            this.cboRowPerPage.Size = new System.Drawing.Size(151, 21);
            this.cboRowPerPage.TabIndex = 0;
            this.cboRowPerPage.SelectionChangeCommitted += new System.EventHandler(this.cboRowPerPage_SelectionChangeCommitted);
            // 
            // txtRowCount
            // 
            this.txtRowCount.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.FileSystem;
            this.txtRowCount.BackColor = System.Drawing.SystemColors.Control;
            this.txtRowCount.Location = new System.Drawing.Point(651, 13);
            this.txtRowCount.Name = "txtRowCount";
            this.txtRowCount.ReadOnly = true;
            this.txtRowCount.Size = new System.Drawing.Size(99, 20);
            this.txtRowCount.TabIndex = 11;
            this.txtRowCount.Text = "0";
            this.txtRowCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
            // 
            // lblrow
            // 
            this.lblrow.AutoSize = true;
            this.lblrow.Location = new System.Drawing.Point(756, 16);
            this.lblrow.Name = "lblrow";
            this.lblrow.Size = new System.Drawing.Size(43, 13);
            this.lblrow.TabIndex = 12;
            this.lblrow.Text = "รายการ";
            // 
            // lbltotal
            // 
            this.lbltotal.AutoSize = true;
            this.lbltotal.Location = new System.Drawing.Point(576, 16);
            this.lbltotal.Name = "lbltotal";
            this.lbltotal.Size = new System.Drawing.Size(73, 13);
            this.lbltotal.TabIndex = 10;
            this.lbltotal.Text = "ผลลัพธ์ทั้งหมด";
            // 
            // txtSearchSKUID
            // 
            this.txtSearchSKUID.Location = new System.Drawing.Point(50, 51);
            this.txtSearchSKUID.MaxLength = 100;
            this.txtSearchSKUID.Name = "txtSearchSKUID";
            this.txtSearchSKUID.Size = new System.Drawing.Size(102, 20);
            this.txtSearchSKUID.TabIndex = 0;
            // 
            // lblSerchSKUID
            // 
            this.lblSerchSKUID.Location = new System.Drawing.Point(-2, 51);
            this.lblSerchSKUID.Name = "lblSerchSKUID";
            this.lblSerchSKUID.Size = new System.Drawing.Size(53, 17);
            this.lblSerchSKUID.TabIndex = 0;
            this.lblSerchSKUID.Text = "รหัส SKU";
            this.lblSerchSKUID.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // btnPageLast
            // 
            this.btnPageLast.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(222)));
            this.btnPageLast.Location = new System.Drawing.Point(287, 116);
            this.btnPageLast.Name = "btnPageLast";
            this.btnPageLast.Size = new System.Drawing.Size(30, 21);
            this.btnPageLast.TabIndex = 5;
            this.btnPageLast.Text = ">|";
            this.btnPageLast.UseVisualStyleBackColor = true;
            this.btnPageLast.Click += new System.EventHandler(this.btnPageLast_Click);
            // 
            // btnPageFirst
            // 
            this.btnPageFirst.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(222)));
            this.btnPageFirst.Location = new System.Drawing.Point(287, 143);
            this.btnPageFirst.Name = "btnPageFirst";
            this.btnPageFirst.Size = new System.Drawing.Size(30, 21);
            this.btnPageFirst.TabIndex = 1;
            this.btnPageFirst.Text = "|<";
            this.btnPageFirst.UseVisualStyleBackColor = true;
            this.btnPageFirst.Click += new System.EventHandler(this.btnPageFirst_Click);
            // 
            // grdlistOfSelectedSKU
            // 
            this.grdlistOfSelectedSKU.AllowUserToAddRows = false;
            this.grdlistOfSelectedSKU.AllowUserToDeleteRows = false;
            this.grdlistOfSelectedSKU.AllowUserToResizeRows = false;
            dataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(224)))), ((int)(((byte)(224)))), ((int)(((byte)(224)))));
            this.grdlistOfSelectedSKU.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle1;
            this.grdlistOfSelectedSKU.BackgroundColor = System.Drawing.Color.White;
            this.grdlistOfSelectedSKU.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.grdlistOfSelectedSKU.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.col_NO,
            this.col_SKU_Index,
            this.col_Product_Name,
            this.col_Order_ID,
            this.col_count});
            this.grdlistOfSelectedSKU.Location = new System.Drawing.Point(1, 99);
            this.grdlistOfSelectedSKU.Name = "grdlistOfSelectedSKU";
            this.grdlistOfSelectedSKU.RowHeadersVisible = false;
            this.grdlistOfSelectedSKU.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.grdlistOfSelectedSKU.Size = new System.Drawing.Size(221, 70);
            this.grdlistOfSelectedSKU.TabIndex = 16;
            this.grdlistOfSelectedSKU.CellEndEdit += new System.Windows.Forms.DataGridViewCellEventHandler(this.grdlistOfSelectedSKU_CellEndEdit);
            // 
            // grdSKU
            // 
            this.grdSKU.AllowUserToAddRows = false;
            this.grdSKU.AllowUserToDeleteRows = false;
            this.grdSKU.AllowUserToResizeRows = false;
            dataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(224)))), ((int)(((byte)(224)))), ((int)(((byte)(224)))));
            this.grdSKU.AlternatingRowsDefaultCellStyle = dataGridViewCellStyle2;
            this.grdSKU.BackgroundColor = System.Drawing.Color.White;
            this.grdSKU.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
            this.grdSKU.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.col_selected,
            this.ColumnSKU_Index,
            this.ColumnSKU_ID,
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
            this.ColBom_Index});
            this.grdSKU.Location = new System.Drawing.Point(1, 0);
            this.grdSKU.Name = "grdSKU";
            this.grdSKU.RowHeadersVisible = false;
            this.grdSKU.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect;
            this.grdSKU.Size = new System.Drawing.Size(221, 93);
            this.grdSKU.TabIndex = 15;
            this.grdSKU.CellClick += new System.Windows.Forms.DataGridViewCellEventHandler(this.grdSKU_CellClick);
            this.grdSKU.SelectionChanged += new System.EventHandler(this.grdSKU_SelectionChanged);
            // 
            // cbSearchSelectLang
            // 
            this.cbSearchSelectLang.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cbSearchSelectLang.FormattingEnabled = true;
            this.cbSearchSelectLang.Items.AddRange(new object[] {
            "",
            "ไทย (Thai)",
            "อังกฤษ (English)"});
            this.cbSearchSelectLang.Location = new System.Drawing.Point(483, 16);
            this.cbSearchSelectLang.Name = "cbSearchSelectLang";
            this.cbSearchSelectLang.Size = new System.Drawing.Size(83, 21);
            this.cbSearchSelectLang.TabIndex = 3;
            // 
            // lbSkuIndex
            // 
            this.lbSkuIndex.AutoSize = true;
            this.lbSkuIndex.Location = new System.Drawing.Point(742, 44);
            this.lbSkuIndex.Name = "lbSkuIndex";
            this.lbSkuIndex.Size = new System.Drawing.Size(61, 13);
            this.lbSkuIndex.TabIndex = 17;
            this.lbSkuIndex.Text = "SKU_Index";
            this.lbSkuIndex.Visible = false;
            // 
            // cbOperator
            // 
            this.cbOperator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cbOperator.FormattingEnabled = true;
            this.cbOperator.Items.AddRange(new object[] {
            "",
            ">",
            "<",
            "="});
            this.cbOperator.Location = new System.Drawing.Point(483, 40);
            this.cbOperator.Name = "cbOperator";
            this.cbOperator.Size = new System.Drawing.Size(83, 21);
            this.cbOperator.TabIndex = 5;
            // 
            // txtSearchPackage
            // 
            this.txtSearchPackage.Location = new System.Drawing.Point(85, 64);
            this.txtSearchPackage.MaxLength = 100;
            this.txtSearchPackage.Name = "txtSearchPackage";
            this.txtSearchPackage.Size = new System.Drawing.Size(137, 20);
            this.txtSearchPackage.TabIndex = 2;
            // 
            // txtSearchSKUName
            // 
            this.txtSearchSKUName.Location = new System.Drawing.Point(572, 17);
            this.txtSearchSKUName.MaxLength = 200;
            this.txtSearchSKUName.Name = "txtSearchSKUName";
            this.txtSearchSKUName.Size = new System.Drawing.Size(231, 20);
            this.txtSearchSKUName.TabIndex = 4;
            // 
            // txtSearchProductID
            // 
            this.txtSearchProductID.Location = new System.Drawing.Point(85, 40);
            this.txtSearchProductID.MaxLength = 100;
            this.txtSearchProductID.Name = "txtSearchProductID";
            this.txtSearchProductID.Size = new System.Drawing.Size(137, 20);
            this.txtSearchProductID.TabIndex = 1;
            // 
            // chkBOMOnly
            // 
            this.chkBOMOnly.AutoSize = true;
            this.chkBOMOnly.Location = new System.Drawing.Point(591, 67);
            this.chkBOMOnly.Name = "chkBOMOnly";
            this.chkBOMOnly.Size = new System.Drawing.Size(185, 17);
            this.chkBOMOnly.TabIndex = 8;
            this.chkBOMOnly.Text = "เฉพาะรายการที่มีสูตรสินค้า (BOM)";
            this.chkBOMOnly.UseVisualStyleBackColor = true;
            // 
            // gbSearch
            // 
            this.gbSearch.Controls.Add(this.chkBOMOnly);
            this.gbSearch.Controls.Add(this.cbSearchSelectLang);
            this.gbSearch.Controls.Add(this.lbSkuIndex);
            this.gbSearch.Controls.Add(this.cbOperator);
            this.gbSearch.Controls.Add(this.txtSearchPackage);
            this.gbSearch.Controls.Add(this.txtSearchSKUName);
            this.gbSearch.Controls.Add(this.txtSearchProductID);
            this.gbSearch.Controls.Add(this.lbSearchPackage);
            this.gbSearch.Controls.Add(this.lbSearchProduct);
            this.gbSearch.Controls.Add(this.lbSearchProductID);
            this.gbSearch.Controls.Add(this.txtSearchUnitWeight);
            this.gbSearch.Controls.Add(this.lbSearchUnitWeight);
            this.gbSearch.Controls.Add(this.txtSearchSize);
            this.gbSearch.Controls.Add(this.lblSearchSize);
            this.gbSearch.Location = new System.Drawing.Point(0, 369);
            this.gbSearch.Name = "gbSearch";
            this.gbSearch.Size = new System.Drawing.Size(810, 99);
            this.gbSearch.TabIndex = 12;
            this.gbSearch.TabStop = false;
            this.gbSearch.Text = "เงื่อนไขการค้นหา";
            // 
            // lbSearchPackage
            // 
            this.lbSearchPackage.Location = new System.Drawing.Point(6, 66);
            this.lbSearchPackage.Name = "lbSearchPackage";
            this.lbSearchPackage.Size = new System.Drawing.Size(73, 17);
            this.lbSearchPackage.TabIndex = 4;
            this.lbSearchPackage.Text = "หน่วย";
            this.lbSearchPackage.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // lbSearchProduct
            // 
            this.lbSearchProduct.Location = new System.Drawing.Point(420, 19);
            this.lbSearchProduct.Name = "lbSearchProduct";
            this.lbSearchProduct.Size = new System.Drawing.Size(57, 18);
            this.lbSearchProduct.TabIndex = 6;
            this.lbSearchProduct.Text = "ชื่อรายการ";
            this.lbSearchProduct.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // lbSearchProductID
            // 
            this.lbSearchProductID.Location = new System.Drawing.Point(6, 42);
            this.lbSearchProductID.Name = "lbSearchProductID";
            this.lbSearchProductID.Size = new System.Drawing.Size(73, 17);
            this.lbSearchProductID.TabIndex = 2;
            this.lbSearchProductID.Text = "รหัสสินค้า";
            this.lbSearchProductID.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // txtSearchUnitWeight
            // 
            this.txtSearchUnitWeight.Location = new System.Drawing.Point(572, 40);
            this.txtSearchUnitWeight.MaxLength = 10;
            this.txtSearchUnitWeight.Name = "txtSearchUnitWeight";
            this.txtSearchUnitWeight.Size = new System.Drawing.Size(132, 20);
            this.txtSearchUnitWeight.TabIndex = 6;
            // 
            // lbSearchUnitWeight
            // 
            this.lbSearchUnitWeight.Location = new System.Drawing.Point(394, 41);
            this.lbSearchUnitWeight.Name = "lbSearchUnitWeight";
            this.lbSearchUnitWeight.Size = new System.Drawing.Size(83, 18);
            this.lbSearchUnitWeight.TabIndex = 9;
            this.lbSearchUnitWeight.Text = "น้ำหนัก/หน่วย";
            this.lbSearchUnitWeight.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // txtSearchSize
            // 
            this.txtSearchSize.Location = new System.Drawing.Point(483, 64);
            this.txtSearchSize.MaxLength = 100;
            this.txtSearchSize.Name = "txtSearchSize";
            this.txtSearchSize.Size = new System.Drawing.Size(102, 20);
            this.txtSearchSize.TabIndex = 7;
            // 
            // lblSearchSize
            // 
            this.lblSearchSize.Location = new System.Drawing.Point(417, 65);
            this.lblSearchSize.Name = "lblSearchSize";
            this.lblSearchSize.Size = new System.Drawing.Size(60, 17);
            this.lblSearchSize.TabIndex = 12;
            this.lblSearchSize.Text = "ขนาด";
            this.lblSearchSize.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            // 
            // col_selected
            // 
            this.col_selected.FalseValue = "0";
            this.col_selected.HeaderText = "";
            this.col_selected.Name = "col_selected";
            this.col_selected.Resizable = System.Windows.Forms.DataGridViewTriState.True;
            this.col_selected.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic;
            this.col_selected.TrueValue = "1";
            this.col_selected.Width = 20;
            // 
            // ColumnSKU_Index
            // 
            this.ColumnSKU_Index.DataPropertyName = "Sku_Index";
            this.ColumnSKU_Index.HeaderText = "SKU_Index";
            this.ColumnSKU_Index.Name = "ColumnSKU_Index";
            this.ColumnSKU_Index.ReadOnly = true;
            this.ColumnSKU_Index.Visible = false;
            // 
            // ColumnSKU_ID
            // 
            this.ColumnSKU_ID.DataPropertyName = "Sku_Id";
            this.ColumnSKU_ID.FillWeight = 120F;
            this.ColumnSKU_ID.HeaderText = "รหัส SKU";
            this.ColumnSKU_ID.Name = "ColumnSKU_ID";
            this.ColumnSKU_ID.ReadOnly = true;
            this.ColumnSKU_ID.Visible = false;
            this.ColumnSKU_ID.Width = 120;
            // 
            // ColumnProduct_Index
            // 
            this.ColumnProduct_Index.DataPropertyName = "Product_Index";
            this.ColumnProduct_Index.HeaderText = "Product_Index";
            this.ColumnProduct_Index.Name = "ColumnProduct_Index";
            this.ColumnProduct_Index.Visible = false;
            // 
            // ColumnProduct_Id
            // 
            this.ColumnProduct_Id.DataPropertyName = "Product_ID";
            this.ColumnProduct_Id.FillWeight = 50F;
            this.ColumnProduct_Id.HeaderText = "สินค้า";
            this.ColumnProduct_Id.Name = "ColumnProduct_Id";
            this.ColumnProduct_Id.ReadOnly = true;
            this.ColumnProduct_Id.Width = 60;
            // 
            // ColumnDes
            // 
            this.ColumnDes.DataPropertyName = "Str1";
            this.ColumnDes.FillWeight = 203F;
            this.ColumnDes.HeaderText = "ชื่อรายการ (ไทย)";
            this.ColumnDes.Name = "ColumnDes";
            this.ColumnDes.ReadOnly = true;
            this.ColumnDes.Width = 203;
            // 
            // ColumnProduct
            // 
            this.ColumnProduct.DataPropertyName = "Product_Name_th";
            this.ColumnProduct.HeaderText = "ชื่อสินค้า (ไทย)";
            this.ColumnProduct.Name = "ColumnProduct";
            this.ColumnProduct.ReadOnly = true;
            this.ColumnProduct.Visible = false;
            this.ColumnProduct.Width = 120;
            // 
            // ColumnPackage_Index
            // 
            this.ColumnPackage_Index.DataPropertyName = "Package_Index";
            this.ColumnPackage_Index.HeaderText = "Package_Index";
            this.ColumnPackage_Index.Name = "ColumnPackage_Index";
            this.ColumnPackage_Index.Visible = false;
            // 
            // ColumnPackage
            // 
            this.ColumnPackage.DataPropertyName = "Expr5";
            this.ColumnPackage.HeaderText = "หน่วยหลัก";
            this.ColumnPackage.Name = "ColumnPackage";
            this.ColumnPackage.ReadOnly = true;
            this.ColumnPackage.Visible = false;
            // 
            // ColumnSize
            // 
            this.ColumnSize.DataPropertyName = "Expr3";
            this.ColumnSize.HeaderText = "ขนาด";
            this.ColumnSize.Name = "ColumnSize";
            this.ColumnSize.ReadOnly = true;
            this.ColumnSize.Visible = false;
            // 
            // ColumnWeight
            // 
            this.ColumnWeight.DataPropertyName = "Max_Weight";
            this.ColumnWeight.FillWeight = 130F;
            this.ColumnWeight.HeaderText = "น้ำหนัก/หน่วย (kg.)";
            this.ColumnWeight.Name = "ColumnWeight";
            this.ColumnWeight.ReadOnly = true;
            this.ColumnWeight.Visible = false;
            this.ColumnWeight.Width = 130;
            // 
            // ColumnMin
            // 
            this.ColumnMin.DataPropertyName = "Min_Qty";
            this.ColumnMin.HeaderText = "จำนวนต่ำสุด";
            this.ColumnMin.Name = "ColumnMin";
            this.ColumnMin.Visible = false;
            // 
            // ColumnMax
            // 
            this.ColumnMax.DataPropertyName = "Max_Qty";
            this.ColumnMax.HeaderText = "จำนวนสูงสุด";
            this.ColumnMax.Name = "ColumnMax";
            this.ColumnMax.Visible = false;
            // 
            // ColBom_Index
            // 
            this.ColBom_Index.DataPropertyName = "PackingBom_Index";
            this.ColBom_Index.HeaderText = "Bom_Index";
            this.ColBom_Index.Name = "ColBom_Index";
            this.ColBom_Index.Visible = false;
            // 
            // col_NO
            // 
            this.col_NO.HeaderText = "ลำดับ";
            this.col_NO.Name = "col_NO";
            this.col_NO.ReadOnly = true;
            this.col_NO.Width = 30;
            // 
            // col_SKU_Index
            // 
            this.col_SKU_Index.HeaderText = "สินค้า";
            this.col_SKU_Index.Name = "col_SKU_Index";
            this.col_SKU_Index.ReadOnly = true;
            this.col_SKU_Index.Width = 60;
            // 
            // col_Product_Name
            // 
            this.col_Product_Name.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill;
            this.col_Product_Name.HeaderText = "ชื่อสินค้า";
            this.col_Product_Name.Name = "col_Product_Name";
            this.col_Product_Name.ReadOnly = true;
            // 
            // col_Order_ID
            // 
            this.col_Order_ID.HeaderText = "เลขที่ใบรับสินค้า";
            this.col_Order_ID.Name = "col_Order_ID";
            this.col_Order_ID.ReadOnly = true;
            this.col_Order_ID.Visible = false;
            this.col_Order_ID.Width = 150;
            // 
            // col_count
            // 
            this.col_count.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None;
            this.col_count.HeaderText = "จำนวน";
            this.col_count.Name = "col_count";
            this.col_count.Visible = false;
            this.col_count.Width = 80;
            // 
            // frmDemoTestPrinter
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(228, 262);
            this.Controls.Add(this.grbPageEng);
            this.Controls.Add(this.grdlistOfSelectedSKU);
            this.Controls.Add(this.grdSKU);
            this.Controls.Add(this.gbSearch);
            this.Controls.Add(this.btnPageFirst);
            this.Controls.Add(this.btnPageLast);
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmDemoTestPrinter";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
            this.Text = "เลือกสินค้า";
            this.grbPageEng.ResumeLayout(false);
            this.grbPageEng.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.grdlistOfSelectedSKU)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.grdSKU)).EndInit();
            this.gbSearch.ResumeLayout(false);
            this.gbSearch.PerformLayout();
            this.ResumeLayout(false);
        }

        private void btnClear_Search_Click(object sender, EventArgs e)
        {

            // Clearing the flag makes the reload below ignore every search field.
            gboolSearch = false;
            int index;

            // Each pass removes row 0, so running Count passes empties the list no matter how the
            // indexes shift.
            int lastRow = grdlistOfSelectedSKU.Rows.Count - 1;
            index = 0;
            while (index <= lastRow)
            {
                grdlistOfSelectedSKU.Rows.RemoveAt(0);
                ++index;
            }
            // Only controls placed directly in gbSearch are blanked here. txtSearchSKUID sits in
            // grbPageEng and keeps its text, and the BOM checkbox keeps its state, but neither is
            // used while gboolSearch is false.
            foreach (Control current in this.gbSearch.Controls)
            {
                if (current is TextBox)
                {
                    current.Text = string.Empty;
                }
                else
                {
                    if (current is ComboBox)
                    {
                        current.Text = string.Empty;
                    }
                }
            }
            // Rebinding grdSKU also drops any ticks in its unbound selection column.
            ShowGrdSKU();
        }

        public void ShowGrdSKU()
        {

            // The count query and the page query use separate ms_SKU instances. The row count must
            // be known before Calculate_Paging can choose which rows to fetch.
            ms_SKU ms_SKU = new ms_SKU(ms_SKU.enuOperation_Type.Bindingsource);
            DataTable dataTable = new DataTable();
            string Condition = "";
            if (gboolSearch)
            {
                // The condition string is built once and used for both queries, so the total count
                // and the rows shown always match the same filter.
                Condition = GetConditionSearch();
            }
            ms_SKU.SearchData_Count(Condition);
            dataTable = ms_SKU.DataTable;
            if (dataTable.Rows.Count > 0)
            {
                // The count query returns its total in the Row_Total column of the first row. With
                // no rows, the total shown is 0 and paging falls back to a single page.
                this.txtRowCount.Text = dataTable.Rows[0]["Row_Total"].ToString();
            }
            else
            {
                this.txtRowCount.Text = Conversions.ToString(0);
            }
            // This must run before the page query, because it sets gintRowStart and gintRowEnd
            // from txtPageIndex and cboRowPerPage.
            Calculate_Paging();
            // Unbinding first means a failed query leaves the grid empty instead of showing the
            // previous page.
            grdSKU.DataSource = null;
            ms_SKU = new ms_SKU(ms_SKU.enuOperation_Type.Bindingsource);
            dataTable = new DataTable();
            try
            {
                ms_SKU.SearchData_Sku("", Condition, gintRowStart, gintRowEnd);
                dataTable = ms_SKU.DataTable;
                grdSKU.DataSource = dataTable;

                grdSKU.Update();
                grdSKU.Refresh();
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
                ms_SKU = null;
            }
            // Nothing is highlighted after a reload, so grdSKU_SelectionChanged does not pick up a
            // row the user did not choose.
            grdSKU.ClearSelection();
        }

        private void btnSearch_Click(object sender, EventArgs e)
        {
            // Start the new filter from page 1. The old page number could be past the last page of
            // the narrower result.
            gboolSearch = true;
            txtPageIndex.Text = Conversions.ToString(1);
            ShowGrdSKU();
        }

        private void btnPageFirst_Click(object sender, EventArgs e)
        {
            txtPageIndex.Text = Conversions.ToString(1);
            ShowGrdSKU();
        }

        private void btnPagePrev_Click(object sender, EventArgs e)
        {
            // This is arithmetic on the text box value. Calculate_Paging disables this button on
            // page 1, which keeps the result from going below 1 by this route.
            this.txtPageIndex.Text = Conversions.ToString(Conversions.ToDouble(this.txtPageIndex.Text) - 1.0);
            ShowGrdSKU();
        }

        private void btnPageNext_Click(object sender, EventArgs e)
        {
            // Calculate_Paging disables this button when the page index equals the total page
            // count.
            this.txtPageIndex.Text = Conversions.ToString(Conversions.ToDouble(this.txtPageIndex.Text) + 1.0);
            ShowGrdSKU();
        }

        private void btnPageLast_Click(object sender, EventArgs e)
        {
            // Jumps to the page count that Calculate_Paging last wrote.
            txtPageIndex.Text = txtTotalPage.Text;
            ShowGrdSKU();
        }

        private static string EscapeSql(string value)
        {
            // Doubles single quotes so the text stays inside a SQL string literal. For example,
            // a'b becomes a''b.
            return value.Replace("'", "''");
        }

        /// <summary>
        /// Each clause starts with " AND " so the result can be appended after other predicates. An
        /// empty string means no filter.
        /// </summary>
        private string GetConditionSearch()
        {
            string Condition = "";
            double unitWeight;
            if (Operators.CompareString(this.txtSearchSKUID.Text.Trim(), "", false) != 0)
            {
                Condition = Condition + " AND (ms_SKU.Sku_ID = '" + EscapeSql(this.txtSearchSKUID.Text.Trim()) + "')";
            }
            if (Operators.CompareString(this.txtSearchProductID.Text.Trim(), "", false) != 0)
            {
                Condition = Condition + " AND (ms_Product.Product_Id = '" + EscapeSql(this.txtSearchProductID.Text.Trim()) + "')";
            }
            // Index 0 is the blank entry and -1 is no selection, so both skip the name filter.
            // Index 1 (Thai) maps to case 0 and searches Str1, and index 2 (English) maps to case
            // 1 and searches Str2. When a language is picked and the name box is empty, the
            // pattern is just '%'.
            switch (this.cbSearchSelectLang.SelectedIndex - 1)
            {
                case 0:
                    Condition = Condition + " AND (ms_SKU.Str1 LIKE '" + EscapeSql(this.txtSearchSKUName.Text.Trim()) + "%')";
                    break;
                case 1:
                    Condition = Condition + " AND (ms_SKU.Str2 LIKE '" + EscapeSql(this.txtSearchSKUName.Text.Trim()) + "%')";
                    break;
            }
            if (Operators.CompareString(this.txtSearchPackage.Text.Trim(), "", false) != 0)
            {
                Condition = Condition + " AND (ms_Package.Description LIKE '" + EscapeSql(this.txtSearchPackage.Text.Trim()) + "%')";
            }
            // This clause needs an operator from the fixed list and a weight that parses with
            // invariant culture. For example, ">" with "2.5" adds " AND (ms_SKU.Max_Weight >
            // 2.5)". Text that fails to parse drops the clause silently.
            if (Operators.CompareString(this.cbOperator.Text, "", false) != 0 & Operators.CompareString(this.txtSearchUnitWeight.Text, "", false) != 0
                && double.TryParse(this.txtSearchUnitWeight.Text.Trim(), NumberStyles.Float, CultureInfo.InvariantCulture, out unitWeight))
            {
                Condition = string.Concat(new string[]
                {
                    Condition,
                    " AND (ms_SKU.Max_Weight ",
                    this.cbOperator.Text,
                    " ",
                    unitWeight.ToString(CultureInfo.InvariantCulture),
                    ")"
                });
            }
            // Keeps only SKUs that have a joined packing BOM row.
            if (this.chkBOMOnly.Checked)
            {
                Condition += " AND tb_PackingBom.PackingBom_Index Is Not NULL ";
            }
            return Condition;
        }

        private void Calculate_Paging()
        {
            // Both values are converted from text. cboRowPerPage must already hold one of its
            // numeric items, which the Load handler ensures before the first call.
            int rowCount = Conversions.ToInteger(txtRowCount.Text);
            int rowsPerPage = Conversions.ToInteger(this.cboRowPerPage.Text);
            // An empty result or one that fits on a single page gives one page, and the page index
            // is forced back to 1.
            if ((rowCount == 0 | rowCount <= rowsPerPage))
            {
                txtTotalPage.Text = Conversions.ToString(1);
                txtPageIndex.Text = Conversions.ToString(1);
            }
            else
            {
                // Rounds and then adds one page if the rounded count is too small. For 120 rows at
                // 50 per page, 2.4 rounds to 2, and 100 < 120 raises it to 3. For 130 rows, 2.6
                // rounds to 3 and stays there.
                txtTotalPage.Text = Conversions.ToString(checked((int)Math.Round((double)rowCount / (double)rowsPerPage)));
                if (checked(Conversions.ToInteger(txtTotalPage.Text) * rowsPerPage) < rowCount)
                {
                    txtTotalPage.Text = Conversions.ToString(checked(Conversions.ToInteger(this.txtTotalPage.Text) + 1));
                }
            }
            // A non-numeric page index falls back to 1. A numeric one is kept as typed, even if it
            // is larger than the total page count.
            txtPageIndex.Text = Conversions.ToString(Interaction.IIf(Information.IsNumeric(this.txtPageIndex.Text), this.txtPageIndex.Text, 1));
            if (Conversions.ToInteger(this.txtPageIndex.Text) == 1)
            {
                gintRowStart = 1;
                gintRowEnd = rowsPerPage;
                this.btnPagePrev.Enabled = false;
                this.btnPageFirst.Enabled = false;
            }
            else
            {
                // The range is derived from the page number. Page 2 at 100 rows per page gives
                // rows 101 to 200.
                gintRowEnd = checked(Conversions.ToInteger(this.txtPageIndex.Text) * rowsPerPage);
                gintRowStart = checked(gintRowEnd - rowsPerPage + 1);
                this.btnPagePrev.Enabled = true;
                this.btnPageFirst.Enabled = true;
            }
            // The forward buttons are disabled only when the index equals the total exactly, so
            // they stay enabled on any other page number.
            if (Conversions.ToInteger(this.txtPageIndex.Text) == Conversions.ToInteger(this.txtTotalPage.Text))
            {
                this.btnPageNext.Enabled = false;
                this.btnPageLast.Enabled = false;
            }
            else
            {
                btnPageNext.Enabled = true;
                btnPageLast.Enabled = true;
            }
        }

        private void frmPrintBarcode_Load(object sender, EventArgs e)
        {
            this.btnPagePrev.Enabled = true;
            // Selecting "50" gives Calculate_Paging a numeric rows-per-page value. Setting it in
            // code does not raise SelectionChangeCommitted, so the grid loads only once, through
            // the ShowGrdSKU call below.
            cboRowPerPage.SelectedIndex = 0;
            // Stops extra columns from being generated for the query's fields, so only the
            // designer columns appear.
            grdSKU.AutoGenerateColumns = false;
            ShowGrdSKU();
        }

        private void btnExit_Click(object sender, EventArgs e)
        {
            try
            {
                Close();
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                W_Language.W_MSG_Error(ex.ToString());
                ProjectData.ClearProjectError();
            }
        }

        private void grdSKU_SelectionChanged(object sender, EventArgs e)
        {
            try
            {
                // Copies the hidden SKU_Index of the current row into the hidden lbSkuIndex label.
                // Any failure, such as when no current row is set, is shown as an error message
                // and otherwise ignored.
                this.lbSkuIndex.Text = grdSKU.Rows[grdSKU.CurrentRow.Index].Cells["ColumnSKU_Index"].Value.ToString();
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                W_Language.W_MSG_Error(ex.ToString());
                ProjectData.ClearProjectError();
            }
        }

        private void btnPrint_Click(object sender, EventArgs e)
        {
            // The label template is Test.btw, taken from the application's base directory.
            string formatPath = AppDomain.CurrentDomain.BaseDirectory + "Test.btw";
            int count, i, maxRows;
            try
            {
                btApp = new BarTender.ApplicationClass();
                btFormat = btApp.Formats.Open(formatPath, false, "");
                // Rows are printed in list order. For each row, the two named substrings are set
                // again and one label is printed per unit of col_count, so a count of 3 prints
                // three identical labels.
                maxRows = grdlistOfSelectedSKU.Rows.Count;
                for (i = 0; i <= maxRows - 1; i++)
                {
                    // A count cell that is not an integer throws here. The catch shows the error,
                    // and labels already sent for earlier rows are not recalled.
                    count = Conversions.ToInteger(grdlistOfSelectedSKU.Rows[i].Cells["col_count"].Value.ToString());
                    for (int k = 1; k <= count; k++)
                    {
                        btFormat.SetNamedSubStringValue("lblProduct", grdlistOfSelectedSKU.Rows[i].Cells["col_Product_Name"].Value.ToString());
                        btFormat.SetNamedSubStringValue("lblBarcode", grdlistOfSelectedSKU.Rows[i].Cells["col_Sku_Index"].Value.ToString());
                        btFormat.PrintOut(false, false);
                    }
                }
                // The template is closed without saving the substring values written above. The
                // fields are then nulled so the finally block does not quit BarTender a second
                // time.
                btFormat.Close(BarTender.BtSaveOptions.btDoNotSaveChanges);
                btApp.DBtApplication_Quit(BarTender.BtSaveOptions.btSaveChanges);
                btApp = null;
                btFormat = null;
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                W_Language.W_MSG_Error(ex.ToString());
                ProjectData.ClearProjectError();
            }
            finally
            {
                // btApp is still set only when an exception cut the normal path short. In that
                // case BarTender is told to quit without saving, and any error from that call is
                // ignored.
                if (btApp != null)
                {
                    try
                    {
                        btApp.DBtApplication_Quit(BarTender.BtSaveOptions.btDoNotSaveChanges);
                    }
                    catch (Exception)
                    {
                    }
                }
                btApp = null;
                btFormat = null;
            }
        }


        private void grdlistOfSelectedSKU_CellEndEdit(object sender, DataGridViewCellEventArgs e)
        {
            try
            {
                // Checks the count typed into the list. A non-numeric or negative value shows
                // message 52, but the value stays in the cell, so btnPrint_Click still reads it.
                string value = grdlistOfSelectedSKU.Rows[grdlistOfSelectedSKU.CurrentRow.Index].Cells["col_count"].Value.ToString();
                if (!Information.IsNumeric(value))
                {
                    W_Language.W_MSG_Information_ByIndex(Conversions.ToString(52));
                }
                else
                {
                    if (Conversions.ToDouble(value) < 0.0)
                    {
                        W_Language.W_MSG_Information_ByIndex(Conversions.ToString(52));
                    }
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                W_Language.W_MSG_Error(ex.ToString());
                ProjectData.ClearProjectError();
            }
        }

        private void cboRowPerPage_SelectionChangeCommitted(object sender, EventArgs e)
        {
            // The row range depends on the page size, so the view returns to page 1 before
            // reloading.
            txtPageIndex.Text = Conversions.ToString(1);
            ShowGrdSKU();
        }

        private void grdSKU_CellClick(object sender, DataGridViewCellEventArgs e)
        {
            // Clicks on the column header row have RowIndex -1 and are ignored.
            if (e.RowIndex < 0)
            {
                return;
            }
            // Taken before Rows.Add, so it is exactly the index of the row about to be appended.
            int initRowIndex = grdlistOfSelectedSKU.Rows.Count;
            int i = 0;
            try
            {
                // The tick cell works as a toggle. A ticked row is unticked and its entry is
                // removed from the list; any other value, including the initial null, ticks the
                // row and appends an entry.
                if (Operators.ConditionalCompareObjectEqual(grdSKU.Rows[grdSKU.CurrentRow.Index].Cells["col_selected"].Value, true, false))
                {
                    grdSKU.Rows[grdSKU.CurrentRow.Index].Cells["col_selected"].Value = false;
                    int lastRow = checked(grdlistOfSelectedSKU.Rows.Count - 1);
                    i = 0;
                    while (i <= lastRow)
                    {
                        // Matches on the visible SKU ID, which is the value copied into
                        // col_SKU_Index when the row was added. Only the first match is removed,
                        // and the remaining rows keep their col_NO numbers.
                        if (Operators.ConditionalCompareObjectEqual(this.grdSKU.Rows[grdSKU.CurrentRow.Index].Cells["ColumnSKU_ID"].Value, grdlistOfSelectedSKU.Rows[i].Cells["col_SKU_Index"].Value, false))
                        {
                            grdlistOfSelectedSKU.Rows.RemoveAt(i);
                            break;
                        }
                        i = checked(i + 1);
                    }
                }
                else
                {
                    grdSKU.Rows[grdSKU.CurrentRow.Index].Cells["col_selected"].Value = true;
                    DataGridView selectedGrid = grdlistOfSelectedSKU;
                    selectedGrid.Rows.Add();
                    // Rows.Count already includes the new row, so the first entry gets number 1.
                    selectedGrid.Rows[initRowIndex].Cells["col_NO"].Value = grdlistOfSelectedSKU.Rows.Count;
                    selectedGrid.Rows[initRowIndex].Cells["col_SKU_Index"].Value = RuntimeHelpers.GetObjectValue(grdSKU.Rows[grdSKU.CurrentRow.Index].Cells["ColumnSKU_ID"].Value);
                    // The product name comes from the hidden ColumnProduct column, which is bound
                    // to Product_Name_th.
                    selectedGrid.Rows[initRowIndex].Cells["col_Product_Name"].Value = RuntimeHelpers.GetObjectValue(grdSKU.Rows[grdSKU.CurrentRow.Index].Cells["ColumnProduct"].Value);
                    // Each new entry starts at one label. The user can change this in the count
                    // cell, and grdlistOfSelectedSKU_CellEndEdit checks the new value.
                    selectedGrid.Rows[initRowIndex].Cells["col_count"].Value = 1;
                }
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                W_Language.W_MSG_Error(ex.ToString());
                ProjectData.ClearProjectError();
            }
        }
    }
}
