using System;
using System.ComponentModel;
using System.Data;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using System.Drawing.Printing;

namespace SetDefaultPrinter
{
    public partial class Form1 : System.Windows.Forms.Form
    {
        //Required by the Windows Form Designer
        private System.ComponentModel.IContainer components;

        #region "Load"
        private void Form1_Load(object sender, EventArgs e)
        {
            GetData();

        }

        private void GetData()
        {
            // One row per printer installed on this machine, by its name. The list comes from
            // PrinterSettings rather than WMI, whose printer query Mono does not implement.
            DataRow dr;
            DataTable dt = new DataTable();
            dt.Columns.Add("Name");

            foreach (string printerName in PrinterSettings.InstalledPrinters)
            {
                dr = dt.NewRow();

                dr["Name"] = printerName;
                dt.Rows.Add(dr);
            }

            ComboBox1.DataSource = dt;
            ComboBox1.ValueMember = "Name";
            ComboBox1.DisplayMember = "Name";

            DataTable dtt = new DataTable();
            // Each combo box gets its own copy of the table. If both were bound to the same table
            // they would share one position, so picking a pallet printer would also change the box
            // printer.
            dtt = dt.Copy();
            ComboBox2.DataSource = dtt;
            ComboBox2.ValueMember = "Name";
            ComboBox2.DisplayMember = "Name";
        }
        #endregion
        #region "Button"
        private void Button2_Click(object sender, EventArgs e)
        {
            // This ends the whole application, not only this form.
            Microsoft.VisualBasic.CompilerServices.ProjectData.EndApp();
        }

        private void Button1_Click(object sender, EventArgs e)
        {
            DataRow dr;
            // The table name becomes the element name of the row in the written XML.
            DataTable dt = new DataTable("SetPrinter");
            dt.Columns.Add("PALLET");
            dt.Columns.Add("BOX");
            dr = dt.NewRow();
            // With no printer chosen (none found), SelectedValue is null and the printer is saved empty.
            dr["PALLET"] = Convert.ToString(ComboBox1.SelectedValue);
            dr["BOX"] = Convert.ToString(ComboBox2.SelectedValue);
            dt.Rows.Add(dr);
            // This overwrites ConfigPrinter.xml in the program's folder with a single row.
            dt.WriteXml(System.Windows.Forms.Application.StartupPath + "/ConfigPrinter.xml");

            Microsoft.VisualBasic.CompilerServices.ProjectData.EndApp();
        }
        #endregion
    }
}
