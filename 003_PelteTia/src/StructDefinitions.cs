/*
 * Declares managed copies of native data records, laid out field by field in declaration order
 * with one-byte packing so they can be marshaled to and from unmanaged code. Array data is held as
 * IntPtr pointers to unmanaged memory rather than managed arrays, so whoever fills these structs
 * must allocate that memory, keep it alive during native calls and free it afterwards. Some
 * structs nest others by value, so their layouts combine inline.
 */
using System;
using System.Runtime.InteropServices;


namespace PelteTia
{
    /// <summary>
    /// Pack = 1 removes all padding, so reordering, adding or retyping a field shifts every later
    /// offset the native side reads.
    /// </summary>
    [StructLayout(LayoutKind.Sequential, Pack = 1)]
    public struct CompoundCorrelation
    {
        public int CorrelationID;
        public int CoefficientNumber;
        public IntPtr CorrelationCoefficients;
        public double TMin;
        public double TMax;
    }

    [StructLayout(LayoutKind.Sequential, Pack = 1)]
    public struct TBinariesData
    {
        public IntPtr BIPS;
    }

    [StructLayout(LayoutKind.Sequential, Pack = 1)]
    public struct TNumericalsData
    {
        public double ConvergenceCriterion;
        public double BranchingCriterion;
        public double NonEvolutionCriterion;
        public int IterationMaximumNumber;
        public int FlashVersion;
        public int PrintingFlag;
        public int PrintingLogicalUnit;
        public double InitialDampingFactor;
        public double PureCompoundThreshold;
        public double NormalizationThreshold;
    }

    [StructLayout(LayoutKind.Sequential, Pack = 1)]
    public struct TPPR78Data
    {
        /// <summary>
        /// Nested by value, so the group fields come first and the numerical fields follow inline,
        /// not through a pointer.
        /// </summary>
        public TPPR78GroupsData GroupsData;
        public TPPR78NumericalsData NumericalsData;
    }

    [StructLayout(LayoutKind.Sequential, Pack = 1)]
    public struct TPPR78GroupsData
    {
        public int NSG;
        public IntPtr PCA;
        public IntPtr PCB;
        public IntPtr FRACT;
        public IntPtr DIVISION;
        public IntPtr DIFFFRACT;
    }

    [StructLayout(LayoutKind.Sequential, Pack = 1)]
    public struct TPPR78NumericalsData
    {
        public IntPtr NumericalParams;
    }

    [StructLayout(LayoutKind.Sequential, Pack = 1)]
    public struct TPurData
    {
        public IntPtr Pur;
        public IntPtr T_Pur;
        public IntPtr Correlations;
    }

    [StructLayout(LayoutKind.Sequential, Pack = 1)]
    public struct TWaterHCData
    {
        /// <summary>
        /// A bool field in a marshaled struct defaults to a 4-byte Win32 BOOL, which sets the
        /// offset of the doubles after it.
        /// </summary>
        public bool IsWaterHC;
        public double SOLEAU1;
        public double SOLEAU2;
        public double SOLEAU3;
        public double SOLEAU4;
        public double SOLEAU5;
    }

    [StructLayout(LayoutKind.Sequential, Pack = 1)]
    public struct UNIFACParameters
    {
        /// <summary>
        /// Each pointer is followed by its dimension fields, and these sizes must match the buffer
        /// it points to.
        /// </summary>
        public IntPtr NG;
        public int NGDim;
        public IntPtr NU;
        public int NURows;
        public int NUCols;
        public IntPtr Ri;
        public int RiDim;
        public IntPtr Qi;
        public int QiDim;
        public IntPtr A;
        public int ARows;
        public int ACols;
        public IntPtr B;
        public int BRows;
        public int BCols;
        public IntPtr C;
        public int CRows;
        public int CCols;
    }
}
