// A plain stand-in for the BarTender label-printing engine's automation interface (namespace BarTender),
// for this program. No engine runs: Formats.Open opens a label format file that must exist, named
// sub-strings are held per format, and PrintOut counts one printed label with the values set so far.
using System;
using System.Collections.Generic;
using System.IO;

namespace BarTender
{
	public enum BtSaveOptions
	{
		btDoNotSaveChanges = 0,
		btSaveChanges = 1,
		btPromptSave = 2
	}

	public interface IBtFormat
	{
		void Close(BtSaveOptions SaveChanges);
	}

	// CoClass lets the callers write New BarTender.Format, as with the engine's own interop types.
	[System.Runtime.InteropServices.CoClass(typeof(FormatClass))]
	public interface Format : IBtFormat
	{
		void SetNamedSubStringValue(string SubStringName, string Value);
		object PrintOut(bool ShowStatusWindow, bool ShowPrintDialog);
	}

	public class FormatClass : Format
	{
		private readonly Dictionary<string, string> _values = new Dictionary<string, string>();
		private readonly List<Dictionary<string, string>> _printed = new List<Dictionary<string, string>>();

		public string FileName { get; private set; } = "";

		// The labels printed so far, each with the named sub-string values it was printed with.
		public IList<Dictionary<string, string>> PrintedLabels
		{
			get { return _printed; }
		}

		internal void Open(string FileName)
		{
			if (!File.Exists(FileName))
				throw new FileNotFoundException("The label format file was not found.", FileName);
			this.FileName = FileName;
		}

		public void SetNamedSubStringValue(string SubStringName, string Value)
		{
			_values[SubStringName] = Value;
		}

		public object PrintOut(bool ShowStatusWindow, bool ShowPrintDialog)
		{
			_printed.Add(new Dictionary<string, string>(_values));
			return 0;
		}

		public void Close(BtSaveOptions SaveChanges)
		{
			_values.Clear();
		}
	}

	public class Formats
	{
		public Format Open(string FileName, bool CloseOutFirstFormat, string UsePrinter)
		{
			var format = new FormatClass();
			format.Open(FileName);
			return format;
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
