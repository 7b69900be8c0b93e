// Replacement for the outside ACI_Message_Box library (ACIMsgBox): a modal WinForms box that
// shows a message, a title and up to three buttons whose texts the caller gives, and returns
// the MsgBoxResult value (as Integer) that the chosen button means for the given style.
using System;
using System.Drawing;
using System.Windows.Forms;
using Microsoft.VisualBasic;

namespace ACI_Message_Box
{
	public class ACIMsgBox
	{
		const int MaxMessageWidth = 520;
		const int MaxMessageHeight = 420;
		const int Margin = 12;
		const int ButtonWidth = 90;
		const int ButtonHeight = 28;

		public ACIMsgBox()
		{
		}

		// Shows the box and waits for an answer. Empty (or Nothing) button texts mean no button;
		// when none is given, the style's usual texts are used. a7 and a8 are accepted and ignored.
		public int Display(string prompt, MsgBoxStyle buttons = MsgBoxStyle.OkOnly, string title = "",
			string button1 = "", string button2 = "", string button3 = "", object a7 = null, object a8 = null)
		{
			MsgBoxResult[] results;
			MsgBoxResult closeResult;
			string[] defaults;
			switch ((int)buttons & 7)
			{
				case (int)MsgBoxStyle.OkOnly:
					results = new[] { MsgBoxResult.Ok, MsgBoxResult.Ok, MsgBoxResult.Ok };
					closeResult = MsgBoxResult.Ok;
					defaults = new[] { "OK", "", "" };
					break;
				case (int)MsgBoxStyle.OkCancel:
					results = new[] { MsgBoxResult.Ok, MsgBoxResult.Cancel, MsgBoxResult.Cancel };
					closeResult = MsgBoxResult.Cancel;
					defaults = new[] { "OK", "Cancel", "" };
					break;
				case (int)MsgBoxStyle.YesNoCancel:
					results = new[] { MsgBoxResult.Yes, MsgBoxResult.No, MsgBoxResult.Cancel };
					closeResult = MsgBoxResult.Cancel;
					defaults = new[] { "Yes", "No", "Cancel" };
					break;
				case (int)MsgBoxStyle.YesNo:
					results = new[] { MsgBoxResult.Yes, MsgBoxResult.No, MsgBoxResult.No };
					closeResult = MsgBoxResult.No;
					defaults = new[] { "Yes", "No", "" };
					break;
				default:
					throw new NotSupportedException("Message box style " + buttons + " is not supported.");
			}

			string[] texts = { button1 ?? "", button2 ?? "", button3 ?? "" };
			if (texts[0] == "" && texts[1] == "" && texts[2] == "")
				texts = defaults;

			MsgBoxResult answer = closeResult;
			using (Form form = new Form())
			{
				form.Name = "ACIMsgBoxForm";
				form.Text = title ?? "";
				form.FormBorderStyle = FormBorderStyle.FixedDialog;
				form.MaximizeBox = false;
				form.MinimizeBox = false;
				form.ShowInTaskbar = false;
				form.StartPosition = FormStartPosition.CenterParent;
				form.KeyPreview = true;
				form.KeyDown += (s, e) => { if (e.KeyCode == Keys.Escape) form.Close(); };

				// The message: wrapped at MaxMessageWidth, scrolled when taller than MaxMessageHeight.
				string message = prompt ?? "";
				Size textSize = TextRenderer.MeasureText(message, form.Font, new Size(MaxMessageWidth, 0),
					TextFormatFlags.WordBreak | TextFormatFlags.NoPrefix);
				textSize = new Size(Math.Min(textSize.Width, MaxMessageWidth) + 4, textSize.Height + 4);
				bool scroll = textSize.Height > MaxMessageHeight;
				Panel messagePanel = new Panel();
				messagePanel.Name = "pnlMessage";
				messagePanel.AutoScroll = scroll;
				messagePanel.Location = new Point(Margin, Margin);
				messagePanel.Size = new Size(textSize.Width + (scroll ? SystemInformation.VerticalScrollBarWidth : 0),
					Math.Min(textSize.Height, MaxMessageHeight));
				Label label = new Label();
				label.Name = "lblMessage";
				label.AutoSize = false;
				label.UseMnemonic = false;
				label.Text = message;
				label.Location = new Point(0, 0);
				label.Size = textSize;
				messagePanel.Controls.Add(label);
				form.Controls.Add(messagePanel);

				int buttonCount = 0;
				foreach (string t in texts)
					if (t != "") buttonCount++;
				int buttonsWidth = buttonCount * ButtonWidth + Math.Max(0, buttonCount - 1) * 8;
				int clientWidth = Math.Max(Math.Max(messagePanel.Width, buttonsWidth), 240) + 2 * Margin;
				int buttonTop = messagePanel.Bottom + Margin;
				form.ClientSize = new Size(clientWidth, buttonTop + ButtonHeight + Margin);

				// Buttons sit right-aligned in caller order: button1, button2, button3.
				int left = clientWidth - Margin - buttonsWidth;
				for (int i = 0; i < 3; i++)
				{
					if (texts[i] == "") continue;
					MsgBoxResult result = results[i];
					Button button = new Button();
					button.Name = "cmdButton" + (i + 1);
					button.Text = texts[i];
					button.UseMnemonic = false;
					button.Bounds = new Rectangle(left, buttonTop, ButtonWidth, ButtonHeight);
					button.Click += (s, e) => { answer = result; form.Close(); };
					form.Controls.Add(button);
					if (form.AcceptButton == null) form.AcceptButton = button;
					left += ButtonWidth + 8;
				}

				form.ShowDialog();
			}
			return (int)answer;
		}
	}
}
