// Replacement for the outside SubSystems.RP RTF-to-PDF converter (Rpn): RpsConvertBuffer takes
// the plain text out of an RTF document, and RpsWriteToFile writes that text as a PDF (Courier
// 9 pt, 100 columns, Letter pages) using the PdfPig library.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Text;
using UglyToad.PdfPig.Content;
using UglyToad.PdfPig.Core;
using UglyToad.PdfPig.Fonts.Standard14Fonts;
using UglyToad.PdfPig.Writer;

namespace SubSystems.RP
{
	public class Rpn
	{
		const double FontSize = 9;
		const double CharWidth = FontSize * 0.6;   // every Courier glyph is 600/1000 em wide
		const double LineHeight = 11;
		const double PageMargin = 36;
		const double PageWidth = 612;    // Letter, in points
		const double PageHeight = 792;
		const int TabSize = 8;

		// Groups whose text is not part of the document's body.
		static readonly HashSet<string> SkippedDestinations = new HashSet<string>
		{
			"fonttbl", "colortbl", "stylesheet", "info", "pict", "header", "headerl", "headerr", "headerf",
			"footer", "footerl", "footerr", "footerf", "listtable", "listoverridetable", "revtbl",
			"rsidtbl", "filetbl", "generator", "xmlnstbl", "latentstyles", "themedata",
			"colorschememapping", "datastore", "object", "nonshppict", "shp"
		};

		// Windows-1252 characters 0x80..0x9F (the rest of 0x00..0xFF is Latin-1).
		const string Cp1252High = "\u20AC\u0081\u201A\u0192\u201E\u2026\u2020\u2021\u02C6\u2030\u0160\u2039\u0152\u008D\u017D\u008F" +
			"\u0090\u2018\u2019\u201C\u201D\u2022\u2013\u2014\u02DC\u2122\u0161\u203A\u0153\u009D\u017E\u0178";

		// The licence is not checked: the arguments are accepted and ignored.
		public static void RpsSetLicenseInfo(string licenseKey, string licenseId, string company)
		{
		}

		public Rpn()
		{
		}

		// Returns the document's text: destination groups are skipped, \par and \line become line
		// breaks (CR LF), \tab a tab, \'hh and \uN their characters; runs of spaces are kept.
		public string RpsConvertBuffer(string rtf)
		{
			StringBuilder text = new StringBuilder();
			Stack<bool> skipStack = new Stack<bool>();
			Stack<int> ucStack = new Stack<int>();
			bool skip = false;
			int uc = 1;               // characters that stand in after \uN
			int pendingFallback = 0;  // fallback characters still to drop
			bool groupStart = false;
			int i = 0;

			Action<char> emit = c =>
			{
				if (pendingFallback > 0) { pendingFallback--; return; }
				if (!skip) text.Append(c);
			};

			while (i < rtf.Length)
			{
				char c = rtf[i];
				if (c == '{')
				{
					skipStack.Push(skip);
					ucStack.Push(uc);
					groupStart = true;
					pendingFallback = 0;
					i++;
					continue;
				}
				if (c == '}')
				{
					if (skipStack.Count > 0)
					{
						skip = skipStack.Pop();
						uc = ucStack.Pop();
					}
					groupStart = false;
					pendingFallback = 0;
					i++;
					continue;
				}
				if (c == '\r' || c == '\n')
				{
					i++;
					continue;
				}
				if (c != '\\')
				{
					groupStart = false;
					emit(c);
					i++;
					continue;
				}

				// A control word or control symbol.
				i++;
				if (i >= rtf.Length) break;
				char next = rtf[i];
				if (char.IsLetter(next) && next < 128)
				{
					int start = i;
					while (i < rtf.Length && rtf[i] < 128 && char.IsLetter(rtf[i])) i++;
					string word = rtf.Substring(start, i - start);
					int paramStart = i;
					if (i < rtf.Length && rtf[i] == '-') i++;
					while (i < rtf.Length && char.IsDigit(rtf[i])) i++;
					string param = rtf.Substring(paramStart, i - paramStart);
					if (i < rtf.Length && rtf[i] == ' ') i++;

					bool atGroupStart = groupStart;
					groupStart = false;
					if (atGroupStart && SkippedDestinations.Contains(word))
					{
						skip = true;
						continue;
					}
					switch (word)
					{
						case "par":
						case "line":
						case "page":
						case "sect":
							pendingFallback = 0;
							if (!skip) text.Append("\r\n");
							break;
						case "tab":
							emit('\t');
							break;
						case "uc":
							uc = ParseParam(param, 1);
							break;
						case "u":
							int code = ParseParam(param, 0);
							if (code < 0) code += 65536;
							pendingFallback = 0;
							emit((char)code);
							pendingFallback = uc;
							break;
						case "emdash": emit('\u2014'); break;
						case "endash": emit('\u2013'); break;
						case "lquote": emit('\u2018'); break;
						case "rquote": emit('\u2019'); break;
						case "ldblquote": emit('\u201C'); break;
						case "rdblquote": emit('\u201D'); break;
						case "bullet": emit('\u2022'); break;
					}
					continue;
				}

				groupStart = false;
				i++;
				switch (next)
				{
					case '*':
						skip = true;   // an ignorable destination: {\* ...}
						break;
					case '\'':
						if (i + 2 <= rtf.Length && int.TryParse(rtf.Substring(i, 2), NumberStyles.HexNumber, CultureInfo.InvariantCulture, out int b))
						{
							i += 2;
							emit(b >= 0x80 && b <= 0x9F ? Cp1252High[b - 0x80] : (char)b);
						}
						break;
					case '\\':
					case '{':
					case '}':
						emit(next);
						break;
					case '~':
						emit(' ');
						break;
					case '_':
						emit('-');
						break;
					case '\r':
					case '\n':
						if (!skip) text.Append("\r\n");
						break;
				}
			}
			return text.ToString();
		}

		// Writes the text as a PDF: tabs expand to every 8th column, lines longer than the page
		// width wrap (at a space when there is one in the second half of the line), and pages
		// follow one another as they fill.
		public void RpsWriteToFile(string pdfPath, string text)
		{
			int columns = (int)((PageWidth - 2 * PageMargin) / CharWidth);
			int rowsPerPage = (int)((PageHeight - 2 * PageMargin) / LineHeight);

			List<string> lines = new List<string>();
			foreach (string line in (text ?? "").Replace("\r\n", "\n").Replace('\r', '\n').Split('\n'))
			{
				string rest = ExpandTabs(line).TrimEnd(' ');   // trailing spaces show nothing
				while (rest.Length > columns)
				{
					int cut = rest.LastIndexOf(' ', columns - 1, columns / 2);
					cut = cut > 0 ? cut + 1 : columns;
					lines.Add(rest.Substring(0, cut).TrimEnd());
					rest = rest.Substring(cut);
				}
				lines.Add(rest);
			}

			using (PdfDocumentBuilder builder = new PdfDocumentBuilder())
			{
				PdfFontSet fonts = new PdfFontSet(builder);
				PdfPageBuilder page = null;
				for (int n = 0; n < lines.Count; n++)
				{
					if (n % rowsPerPage == 0) page = builder.AddPage(PageSize.Letter);
					double y = PageHeight - PageMargin - FontSize - (n % rowsPerPage) * LineHeight;
					fonts.WriteLine(page, lines[n], PageMargin, y);
				}
				if (page == null) builder.AddPage(PageSize.Letter);
				File.WriteAllBytes(pdfPath, builder.Build());
			}
		}

		static int ParseParam(string param, int fallback)
		{
			return int.TryParse(param, NumberStyles.AllowLeadingSign, CultureInfo.InvariantCulture, out int value) ? value : fallback;
		}

		static string ExpandTabs(string line)
		{
			if (line.IndexOf('\t') < 0) return line;
			StringBuilder expanded = new StringBuilder();
			foreach (char c in line)
			{
				if (c == '\t')
					expanded.Append(' ', TabSize - expanded.Length % TabSize);
				else
					expanded.Append(c);
			}
			return expanded.ToString();
		}

		// Courier, with the Symbol font for the signs Courier's standard encoding cannot show
		// (degree, plus-minus, micro, times, divide, Greek). Each character is placed at its own
		// column, so a line stays column-aligned whatever font draws it.
		class PdfFontSet
		{
			readonly PdfDocumentBuilder.AddedFont _courier;
			readonly PdfDocumentBuilder.AddedFont _symbol;
			readonly Dictionary<char, Glyph> _choices = new Dictionary<char, Glyph>();

			public PdfFontSet(PdfDocumentBuilder builder)
			{
				_courier = builder.AddStandard14Font(Standard14Font.Courier);
				_symbol = builder.AddStandard14Font(Standard14Font.Symbol);
			}

			public void WriteLine(PdfPageBuilder page, string line, double x, double y)
			{
				int runStart = 0;
				bool runSymbol = false;
				StringBuilder run = new StringBuilder();
				for (int col = 0; col <= line.Length; col++)
				{
					Glyph choice = col < line.Length ? Choose(line[col]) : new Glyph(!runSymbol, ' ');
					if (run.Length > 0 && choice.Symbol != runSymbol)
					{
						if (run.ToString().Trim().Length > 0)
							page.AddText(run.ToString(), FontSize, new PdfPoint(x + runStart * CharWidth, y), runSymbol ? _symbol : _courier);
						run.Clear();
					}
					if (col == line.Length) break;
					if (run.Length == 0)
					{
						runStart = col;
						runSymbol = choice.Symbol;
					}
					run.Append(choice.Char);
				}
			}

			struct Glyph
			{
				public readonly bool Symbol;   // drawn with the Symbol font, else Courier
				public readonly char Char;

				public Glyph(bool symbol, char c)
				{
					Symbol = symbol;
					Char = c;
				}
			}

			// Which font draws c, and with which character.
			Glyph Choose(char c)
			{
				if (_choices.TryGetValue(c, out Glyph choice)) return choice;
				if (c >= ' ' && c < 127)
					choice = new Glyph(false, c);
				else if ("\u00B0\u00B1\u00B5\u00D7\u00F7\u00AC".IndexOf(c) >= 0 || (c >= '\u0391' && c <= '\u03C9'))
					choice = new Glyph(true, c);
				else if (c == '\u00B9' || c == '\u00B2' || c == '\u00B3')
					choice = new Glyph(false, c == '\u00B9' ? '1' : c == '\u00B2' ? '2' : '3');
				else if (c == '\u00A0')
					choice = new Glyph(false, ' ');
				else if (c >= '\u00A0' && c <= '\u00FF')
				{
					// Latin-1 letters lose their accents; the signs whose Courier code matches keep
					// their shape.
					string bare = c.ToString().Normalize(NormalizationForm.FormD);
					if (bare[0] < 127 && char.IsLetter(bare[0]))
						choice = new Glyph(false, bare[0]);
					else if ("\u00A1\u00A2\u00A3\u00A5\u00A7\u00AB\u00B6\u00BB\u00BF".IndexOf(c) >= 0)
						choice = new Glyph(false, c);
					else
						choice = new Glyph(false, '?');
				}
				else if (c > '\u00FF' && CourierHasByName(c))
					choice = new Glyph(false, c);
				else
					choice = new Glyph(false, '?');
				_choices[c] = choice;
				return choice;
			}

			// Characters above Latin-1 (dashes, curly quotes, bullet, ellipsis...) reach Courier by
			// glyph name; a character it lacks makes the writer throw, tried here on a scratch page.
			static bool CourierHasByName(char c)
			{
				using (PdfDocumentBuilder scratch = new PdfDocumentBuilder())
				{
					try
					{
						scratch.AddPage(PageSize.Letter).AddText(c.ToString(), FontSize, new PdfPoint(0, 0),
							scratch.AddStandard14Font(Standard14Font.Courier));
						return true;
					}
					catch (InvalidOperationException)
					{
						return false;
					}
					catch (NotSupportedException)
					{
						return false;
					}
				}
			}
		}
	}
}
