// Stand-in for the outside mail program (Microsoft.Office.Interop.Outlook): a mail item that, once
// displayed, writes itself to LastMail.txt in the OutlookStandIn folder of the temp directory
// ("Subject: ..." then one "Attachment: <path>" line per attachment) and rewrites that file on
// every attachment added afterwards, so a run can read what the mail would hold.
using System.Collections.Generic;
using System.IO;
using System.Text;

namespace Microsoft.Office.Interop.Outlook
{
	public enum OlItemType { olMailItem = 0 }

	public enum OlBodyFormat { olFormatHTML = 2 }

	public class Application
	{
		public object CreateItem(OlItemType itemType)
		{
			return new MailItem();
		}
	}

	public class MailItem
	{
		public static readonly string OutputFolder = Path.Combine(Path.GetTempPath(), "OutlookStandIn");
		public static readonly string OutputFile = Path.Combine(OutputFolder, "LastMail.txt");

		bool _displayed;

		public MailItem()
		{
			Attachments = new Attachments(this);
		}

		public Recipients Recipients { get; } = new Recipients();
		public string Subject { get; set; } = "";
		public OlBodyFormat BodyFormat { get; set; }
		public Attachments Attachments { get; }

		public void Display(bool modal)
		{
			_displayed = true;
			Write();
		}

		internal void Write()
		{
			if (!_displayed) return;
			StringBuilder text = new StringBuilder();
			text.AppendLine("Subject: " + Subject);
			foreach (string path in Attachments.Paths)
				text.AppendLine("Attachment: " + path);
			Directory.CreateDirectory(OutputFolder);
			File.WriteAllText(OutputFile, text.ToString());
		}
	}

	// The program only reads the recipients list; nothing is added to it.
	public class Recipients
	{
	}

	public class Attachments
	{
		readonly MailItem _mail;
		readonly List<string> _paths = new List<string>();

		internal Attachments(MailItem mail)
		{
			_mail = mail;
		}

		internal IEnumerable<string> Paths { get { return _paths; } }

		// A file that does not exist is refused, as a mail program would.
		public void Add(string path)
		{
			if (!File.Exists(path))
				throw new FileNotFoundException("Cannot attach a file that does not exist.", path);
			_paths.Add(path);
			_mail.Write();
		}
	}
}
