using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Reflection;
using System.Runtime.InteropServices;

namespace PelteTia
{
	// Reads a group model file (format in the comment lines at the top of CALVITOR_PPR78.xud) and
	// hands its parameters for a set of compounds to the native library in a UNIFACParameters block.
	public class SFAUNIFACWrapper
	{
		// Folder of the model files: the folder of this assembly, ending with a separator.
		public String ModelFolder()
		{
			return Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location) + Path.DirectorySeparatorChar;
		}

		// aDecompositions: one per compound, its groups separated by ';', each "name" or "name:count".
		// Allocates and fills aParameters (release it with ReleaseParameters), all arrays row-major:
		// NG [group] = the groups' 1-based numbers in the model file, NU [compound][group] = group counts (doubles),
		// A and B [group][group] = interaction parameters (MPa). Ri, Qi and C stay empty (PPR78 has none).
		// aUseLowMemory makes no difference: the model file is read whole.
		// Returns false, with aParameters null, when the file, a group or a group pair's parameters are missing.
		public unsafe Boolean QueryParametersLite(String aModelFileName, Boolean aUseLowMemory, String[] aDecompositions,
			out UNIFACParameters* aParameters)
		{
			aParameters = null;

			if (!File.Exists(aModelFileName) || aDecompositions == null)
				return false;

			var modelGroups = new List<String>();
			var modelA = new Dictionary<String, Double>();
			var modelB = new Dictionary<String, Double>();
			foreach (String line in File.ReadAllLines(aModelFileName))
			{
				String[] fields = line.Split(new[] { ' ', '\t' }, StringSplitOptions.RemoveEmptyEntries);
				if (fields.Length == 0 || fields[0].StartsWith("#"))
					continue;
				if (fields[0] == "GROUP" && fields.Length == 2)
					modelGroups.Add(fields[1]);
				else if (fields[0] == "AB" && fields.Length == 5)
				{
					Double pairA = Double.Parse(fields[3], CultureInfo.InvariantCulture);
					Double pairB = Double.Parse(fields[4], CultureInfo.InvariantCulture);
					modelA[fields[1] + " " + fields[2]] = pairA;
					modelA[fields[2] + " " + fields[1]] = pairA;
					modelB[fields[1] + " " + fields[2]] = pairB;
					modelB[fields[2] + " " + fields[1]] = pairB;
				}
				else
					throw new FormatException("Bad line in " + Path.GetFileName(aModelFileName) + ": " + line);
			}

			// Group counts of each compound, by model group index.
			Int32 compoundNumber = aDecompositions.Length;
			var counts = new Dictionary<Int32, Double>[compoundNumber];
			var usedGroups = new SortedSet<Int32>();
			for (Int32 i = 0; i < compoundNumber; ++i)
			{
				counts[i] = new Dictionary<Int32, Double>();
				foreach (String item in (aDecompositions[i] ?? "").Split(new[] { ';' }, StringSplitOptions.RemoveEmptyEntries))
				{
					String[] parts = item.Split(':');
					Int32 group = modelGroups.IndexOf(parts[0].Trim());
					if (group < 0)
						return false;
					Double count = parts.Length > 1 ? Double.Parse(parts[1], CultureInfo.InvariantCulture) : 1.0;
					counts[i][group] = (counts[i].ContainsKey(group) ? counts[i][group] : 0.0) + count;
					usedGroups.Add(group);
				}
			}

			var groups = new List<Int32>(usedGroups);
			Int32 groupNumber = groups.Count;
			foreach (Int32 k in groups)
				foreach (Int32 l in groups)
					if (k != l && !modelA.ContainsKey(modelGroups[k] + " " + modelGroups[l]))
						return false;

			UNIFACParameters* p = (UNIFACParameters*)Marshal.AllocHGlobal(sizeof(UNIFACParameters));
			*p = new UNIFACParameters();

			p->NGDim = groupNumber;
			p->NG = Marshal.AllocHGlobal(Math.Max(1, groupNumber) * sizeof(Int32));
			p->NURows = compoundNumber;
			p->NUCols = groupNumber;
			p->NU = Marshal.AllocHGlobal(Math.Max(1, compoundNumber * groupNumber) * sizeof(Double));
			p->ARows = p->ACols = p->BRows = p->BCols = groupNumber;
			p->A = Marshal.AllocHGlobal(Math.Max(1, groupNumber * groupNumber) * sizeof(Double));
			p->B = Marshal.AllocHGlobal(Math.Max(1, groupNumber * groupNumber) * sizeof(Double));

			Int32* ng = (Int32*)p->NG;
			Double* nu = (Double*)p->NU;
			Double* a = (Double*)p->A;
			Double* b = (Double*)p->B;
			for (Int32 k = 0; k < groupNumber; ++k)
			{
				ng[k] = groups[k] + 1;
				for (Int32 l = 0; l < groupNumber; ++l)
				{
					String pair = modelGroups[groups[k]] + " " + modelGroups[groups[l]];
					a[k * groupNumber + l] = k == l ? 0.0 : modelA[pair];
					b[k * groupNumber + l] = k == l ? 0.0 : modelB[pair];
				}
			}
			for (Int32 i = 0; i < compoundNumber; ++i)
				for (Int32 k = 0; k < groupNumber; ++k)
					nu[i * groupNumber + k] = counts[i].ContainsKey(groups[k]) ? counts[i][groups[k]] : 0.0;

			aParameters = p;
			return true;
		}

		public unsafe void ReleaseParameters(UNIFACParameters* aParameters)
		{
			if (aParameters == null)
				return;

			Marshal.FreeHGlobal(aParameters->NG);
			Marshal.FreeHGlobal(aParameters->NU);
			Marshal.FreeHGlobal(aParameters->A);
			Marshal.FreeHGlobal(aParameters->B);
			Marshal.FreeHGlobal((IntPtr)aParameters);
		}
	}
}
