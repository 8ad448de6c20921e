// A plain stand-in for the BarTender label-printing engine's automation interface (namespace BarTender),
// for this program. No engine runs and nothing is printed: Formats.Open checks that the label format
// file exists and keeps its name, the format keeps the values set on its named fields, and PrintOut
// records the label (time, default printer, format file, fields) as one line of BarTender.log in the
// program's folder.
using System;
using System.Collections.Generic;
using System.Drawing.Printing;
using System.IO;
using System.Linq;

namespace BarTender
{
	public enum BtSaveOptions
	{
		btDoNotSaveChanges = 0,
		btSaveChanges = 1
	}

	public interface IBtFormat
	{
		void Close(BtSaveOptions SaveChanges);
	}

	public interface Format : IBtFormat
	{
		void SetNamedSubStringValue(string SubStringName, string Value);
		object PrintOut(bool ShowStatusWindow, bool ShowPrintDialog);
	}

	public class FormatClass : Format
	{
		private readonly Dictionary<string, string> _values = new Dictionary<string, string>();

		internal string FileName { get; set; } = "";

		public void SetNamedSubStringValue(string SubStringName, string Value)
		{
			_values[SubStringName] = Value;
		}

		/// <summary>Records the label on the default printer (read afresh, as a print screen may have just set it).</summary>
		public object PrintOut(bool ShowStatusWindow, bool ShowPrintDialog)
		{
			var printers = PrinterSettings.InstalledPrinters.Count;
			var line = string.Join("\t", new[] { DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"), new PrinterSettings().PrinterName, Path.GetFileName(FileName) }
				.Concat(_values.Select(v => v.Key + "=" + v.Value)));
			File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "BarTender.log"), line + Environment.NewLine);
			return 0;
		}

		public void Close(BtSaveOptions SaveChanges)
		{
		}
	}

	public class Formats
	{
		public Format Open(string FileName, bool CloseOutFirstFormat, string UsePrinter)
		{
			if (!File.Exists(FileName))
				throw new FileNotFoundException("The label format file was not found.", FileName);
			return new FormatClass { FileName = FileName };
		}
	}

	// CoClass lets the callers write New BarTender.Application, as with the engine's own interop types.
	[System.Runtime.InteropServices.CoClass(typeof(ApplicationClass))]
	public interface Application
	{
		Formats Formats { get; }
		void DBtApplication_Quit(BtSaveOptions SaveChanges);
	}

	public class ApplicationClass : Application
	{
		public Formats Formats { get; } = new Formats();

		public void DBtApplication_Quit(BtSaveOptions SaveChanges)
		{
		}
	}
}
