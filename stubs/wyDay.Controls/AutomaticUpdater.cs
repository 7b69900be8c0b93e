// Stand-in for the outside wyDay.Controls update service (AutomaticUpdater): an invisible control
// that keeps the designer's settings and answers the Check for Updates menu item that no update is
// available. It never downloads, so BeforeDownloading is never raised.
using System;
using System.ComponentModel;
using System.Windows.Forms;

namespace wyDay.Controls
{
	public enum UpdateType { DoNothing, CheckAndDownload, Automatic }

	public class BeforeArgs : EventArgs
	{
		public bool Cancel { get; set; }
	}

	public delegate void BeforeHandler(object sender, BeforeArgs e);

	public class AutomaticUpdater : Control, ISupportInitialize
	{
		public const string NoUpdateMessage = "You have the latest version: no update is available.";

		ToolStripItem _toolStripItem;

		public AutomaticUpdater()
		{
			Visible = false;
		}

#pragma warning disable CS0067 // never raised: nothing is ever downloaded
		public event BeforeHandler BeforeDownloading;
#pragma warning restore CS0067

		public Form ContainerForm { get; set; }
		public int DaysBetweenChecks { get; set; }
		public string GUID { get; set; }
		public UpdateType UpdateType { get; set; }
		public int WaitBeforeCheckSecs { get; set; }
		public string wyUpdateCommandline { get; set; }

		// The menu item that checks for updates; clicking it shows the answer.
		public ToolStripItem ToolStripItem
		{
			get { return _toolStripItem; }
			set
			{
				if (_toolStripItem != null) _toolStripItem.Click -= OnCheckClick;
				_toolStripItem = value;
				if (_toolStripItem != null) _toolStripItem.Click += OnCheckClick;
			}
		}

		// Nothing is ever downloading, so there is nothing to stop.
		public void Cancel()
		{
		}

		public void BeginInit()
		{
		}

		public void EndInit()
		{
		}

		void OnCheckClick(object sender, EventArgs e)
		{
			string title = ContainerForm != null ? ContainerForm.Text : "Check for Updates";
			MessageBox.Show(ContainerForm, NoUpdateMessage, title, MessageBoxButtons.OK, MessageBoxIcon.Information);
		}
	}
}
