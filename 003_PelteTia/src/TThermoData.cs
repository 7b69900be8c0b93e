using System;
using System.Runtime.InteropServices;

namespace PelteTia
{
	// The mixture data handed to the native library: compound number, PPR78 group data, pure-compound
	// data, water/hydrocarbon data and numerical parameters. All arrays are unmanaged doubles
	// (Correlations: CompoundCorrelation), allocated by Allocate and released by Free.
	// Room per compound: PurPropertyNumber pure-compound properties in Pur and T_Pur,
	// CorrelationNumber correlations in Correlations.
	[StructLayout(LayoutKind.Sequential, Pack = 1)]
	public unsafe struct TThermoData
	{
		private const Int32 PurPropertyNumber = 32;
		private const Int32 CorrelationNumber = 16;

		public Int32 CompoundNumber;
		public TPPR78Data* ModelData;
		public TPurData PurData;
		public TWaterHCData WaterHCData;
		public TNumericalsData NumericalsData;

		public void Initialize()
		{
			this = new TThermoData();
		}

		// Group arrays (filled by the native ConvertPPR78GroupData), row-major:
		// PCA, PCB, DIVISION [group][group]; FRACT [compound][group]; DIFFFRACT [compound][compound][group].
		public void Allocate(Int32 aCompoundNumber, Int32 aGroupNumber)
		{
			Free();

			CompoundNumber = aCompoundNumber;

			ModelData = (TPPR78Data*)AllocZeroed(sizeof(TPPR78Data));
			ModelData->GroupsData.NSG = aGroupNumber;
			ModelData->GroupsData.PCA = AllocZeroed(aGroupNumber * aGroupNumber * sizeof(Double));
			ModelData->GroupsData.PCB = AllocZeroed(aGroupNumber * aGroupNumber * sizeof(Double));
			ModelData->GroupsData.FRACT = AllocZeroed(aCompoundNumber * aGroupNumber * sizeof(Double));
			ModelData->GroupsData.DIVISION = AllocZeroed(aGroupNumber * aGroupNumber * sizeof(Double));
			ModelData->GroupsData.DIFFFRACT = AllocZeroed(aCompoundNumber * aCompoundNumber * aGroupNumber * sizeof(Double));

			PurData.Pur = AllocZeroed(aCompoundNumber * PurPropertyNumber * sizeof(Double));
			PurData.T_Pur = AllocZeroed(aCompoundNumber * PurPropertyNumber * sizeof(Double));
			PurData.Correlations = AllocZeroed(aCompoundNumber * CorrelationNumber * sizeof(CompoundCorrelation));
		}

		// Releases the arrays, and the coefficients the caller allocated into Correlations; safe to call twice.
		public void Free()
		{
			if (ModelData != null)
			{
				Marshal.FreeHGlobal(ModelData->GroupsData.PCA);
				Marshal.FreeHGlobal(ModelData->GroupsData.PCB);
				Marshal.FreeHGlobal(ModelData->GroupsData.FRACT);
				Marshal.FreeHGlobal(ModelData->GroupsData.DIVISION);
				Marshal.FreeHGlobal(ModelData->GroupsData.DIFFFRACT);
				Marshal.FreeHGlobal((IntPtr)ModelData);
				ModelData = null;
			}

			if (PurData.Correlations != IntPtr.Zero)
			{
				CompoundCorrelation* correlations = (CompoundCorrelation*)PurData.Correlations;
				for (Int32 k = 0; k < CompoundNumber * CorrelationNumber; ++k)
					Marshal.FreeHGlobal(correlations[k].CorrelationCoefficients);
			}

			Marshal.FreeHGlobal(PurData.Pur);
			Marshal.FreeHGlobal(PurData.T_Pur);
			Marshal.FreeHGlobal(PurData.Correlations);
			PurData = new TPurData();

			CompoundNumber = 0;
		}

		private static IntPtr AllocZeroed(Int32 aByteCount)
		{
			Int32 byteCount = Math.Max(1, aByteCount);
			IntPtr memory = Marshal.AllocHGlobal(byteCount);
			byte* bytes = (byte*)memory;
			for (Int32 i = 0; i < byteCount; ++i)
				bytes[i] = 0;
			return memory;
		}
	}
}
