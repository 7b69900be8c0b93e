using System;
using System.Runtime.InteropServices;

namespace PelteTia
{
	// Entry points of the native property functions, handed to the native flash routines.
	[StructLayout(LayoutKind.Sequential, Pack = 1)]
	public struct TPropertyMethods
	{
		public IntPtr FlashLLatTP;
		public IntPtr FlashLVatTP;
		public IntPtr FlashLVatHP;
		public IntPtr FlashLVatSP;
		public IntPtr FlashLVatWT;
		public IntPtr FlashLVatWP;

		public IntPtr GasPhi_Derivatives;
		public IntPtr LiquidPhi_Derivatives;

		public IntPtr GasDensity;
		public IntPtr LiquidDensity;

		public IntPtr GasMolarEnthalpy;
		public IntPtr GasMolarEnthalpy_Derivatives;
		public IntPtr LiquidMolarEnthalpy;
		public IntPtr LiquidMolarEnthalpy_Derivatives;

		public IntPtr GasMolarEntropy;
		public IntPtr GasMolarEntropy_Derivatives;
		public IntPtr LiquidMolarEntropy;
		public IntPtr LiquidMolarEntropy_Derivatives;

		public IntPtr GasMolarFreeEnthalpy;
		public IntPtr LiquidMolarFreeEnthalpy;

		public void Initialize()
		{
			this = new TPropertyMethods();
		}
	}
}
