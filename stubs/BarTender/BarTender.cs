// A plain stand-in for the BarTender label-printing engine's automation interface (namespace BarTender),
// for this program. No engine runs and nothing is printed: Formats.Open checks that the label format
// file exists, and the format's other members do nothing.
using System;
using System.IO;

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

	// CoClass lets the callers write New BarTender.Format, as with the engine's own interop types.
	[System.Runtime.InteropServices.CoClass(typeof(FormatClass))]
	public interface Format : IBtFormat
	{
		void SetNamedSubStringValue(string SubStringName, string Value);
		object PrintOut(bool ShowStatusWindow, bool ShowPrintDialog);
	}

	public class FormatClass : Format
	{
		public void SetNamedSubStringValue(string SubStringName, string Value)
		{
		}

		public object PrintOut(bool ShowStatusWindow, bool ShowPrintDialog)
		{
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
			return new FormatClass();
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
