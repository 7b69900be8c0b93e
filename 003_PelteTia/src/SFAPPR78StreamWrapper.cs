/*
 * Loads a native thermodynamics library at run time, binds its exported stdcall functions to
 * managed delegates, and builds the unmanaged mixture data block that those functions read. The
 * first BuildPPR78Data call loads the library under a lock shared by all instances and resolves
 * every export by name. It then fills a property-methods table with function pointers for the
 * two-phase flash, fugacity, density, enthalpy, entropy and free-enthalpy routines. BuildPPR78Data
 * then fetches group parameters through a lazily created UNIFAC wrapper, converts them with a
 * native call, and copies pure-compound properties and temperature correlations into unmanaged
 * buffers. Dispose, or the finalizer, releases the data block and unloads the library.
 */
using System;
using System.IO;
using System.Runtime.InteropServices;
using System.Reflection;

using CALVITORStreamCommon;

namespace PelteTia
{
	/// <summary>
	/// Owns one native library handle and one unmanaged data block, so it implements IDisposable
	/// and also has a finalizer that releases both if Dispose is never called.
	/// </summary>
	public class SFAPPR78StreamWrapper: IDisposable
	{
		/// <summary>
		/// Module handle for the loaded library; IntPtr.Zero means not loaded, and LoadDll returns
		/// at once when it is non-zero, so the library is loaded at most once per handle lifetime.
		/// </summary>
		private IntPtr _libHandle;
		/// <summary>
		/// Becomes true only after every export has been resolved in LoadDll, because any failed
		/// lookup throws before the flag is set; BuildPPR78Data reads it to decide whether to load.
		/// </summary>
		private bool _libLoaded;
		/// <summary>
		/// Bare file name set in the constructor; SpecificLoadLibrary first looks for it beside
		/// this assembly.
		/// </summary>
		private string _libName;

		/// <summary>
		/// Null until the first UNIFACWrapper() call creates it.
		/// </summary>
		private SFAUNIFACWrapper _unifacWrapper;
		/// <summary>
		/// Unmanaged mixture data handed to the native routines: compound count, group data,
		/// pure-compound data, water-hydrocarbon settings and numerical settings. BuildPPR78Data
		/// allocates it, frees any earlier contents before rebuilding, and FreeDll frees it on both
		/// the dispose and finalizer paths.
		/// </summary>
		private TThermoData _ppr78Data;
		/// <summary>
		/// Table of native function pointers filled at the end of LoadDll; the flash, envelope and
		/// water routines take a table through their IntPtr aPropertyMethods parameter.
		/// </summary>
		private TPropertyMethods _propertyMethods;

	/// <summary>
	/// Static, so one lock object is shared by every instance and BuildPPR78Data calls on different
	/// wrappers run one at a time.
	/// </summary>
	private static readonly object _locker = new object();

	/// <summary>
	/// Every delegate here uses StdCall, so its parameter list must match the native export
	/// exactly, or the stack is misaligned on the call. This one returns a bool that BuildPPR78Data
	/// turns into an exception when false.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		private delegate bool ConvertPPR78GroupData_delegate(Int32 aCompoundNumber, Int32 aSubGroupNumber,
			IntPtr aNUI, IntPtr aAI, IntPtr aBI, ref TPPR78GroupsData aPPR78GroupsData);
		
	/// <summary>
	/// A ref double parameter is marshalled as a pointer to a double, so passing the first element
	/// of an array by ref hands the native side the whole array; most delegates below take
	/// compositions and result arrays this way.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		private delegate Int32 MolecularWeight_delegate(Int32 aCompoundNumber, ref double aMolarFractions, 
			ref double aPureMws, ref double aMw);

	/// <summary>
	/// Gas density call: takes temperature, pressure, composition and the data block, and writes
	/// density, molar volume, compressibility and molecular weight through the four trailing refs.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		private delegate Int32 GasDensity_PPR78_delegate(double aTemperature, double aPressure, ref double aGasMolarFractions,
			IntPtr aPPR78Data, ref double aGasRho, ref double aGasVm, ref double aGasZm, ref double aGasMw);

	/// <summary>
	/// Liquid counterpart of the gas density delegate with the same argument layout; both are put
	/// into the property-methods table.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		private delegate Int32 LiquidDensity_PPR78_delegate(double aTemperature, double aPressure, ref double aLiquidMolarFractions,
			IntPtr aPPR78Data, ref double aLiquidRho, ref double aLiquidVm, ref double aLiquidZm, ref double aLiquidMw);

	/// <summary>
	/// Writes Cp, Cv, sound speed and Joule-Thomson coefficient; unlike the density delegates it is
	/// kept only as a field and is not added to the property-methods table.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		private delegate Int32 GasSpecificHeat_PPR78_delegate(double aTemperature, double aPressure, ref double aGasMolarFractions,
			IntPtr aPPR78Data, ref double aGasCp, ref double aGasCv, ref double aGasSoundSpeed, ref double aGasJTCoefficient);

	/// <summary>
	/// Gas and liquid molar enthalpy, free enthalpy and entropy delegates all share this
	/// five-argument shape with one ref output, and all of them go into the property-methods table.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		private delegate Int32 GasMolarEnthalpy_PPR78_delegate(double aTemperature, double aPressure, ref double aGasMolarFractions, 
			IntPtr aPPR78Data, ref double aGasMolarEnthalpy);

	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		private delegate Int32 LiquidMolarEnthalpy_PPR78_delegate(double aTemperature, double aPressure, ref double aLiquidMolarFractions,
			IntPtr aPPR78Data, ref double aLiquidMolarEnthalpy);

	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		private delegate Int32 GasMolarFreeEnthalpy_PPR78_delegate(double aTemperature, double aPressure, ref double aGasMolarFractions,
			IntPtr aPPR78Data, ref double aGasMolarFreeEnthalpy);

	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		private delegate Int32 LiquidMolarFreeEnthalpy_PPR78_delegate(double aTemperature, double aPressure, ref double aLiquidMolarFractions,
			IntPtr aPPR78Data, ref double aLiquidMolarFreeEnthalpy);

	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		private delegate Int32 GasMolarEntropy_PPR78_delegate(double aTemperature, double aPressure, ref double aGasMolarFractions, 
			IntPtr aPPR78Data, ref double aGasMolarEntropy);

	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		private delegate Int32 LiquidMolarEntropy_PPR78_delegate(double aTemperature, double aPressure, ref double aLiquidMolarFractions,
			IntPtr aPPR78Data, ref double aLiquidMolarEntropy);

	/// <summary>
	/// Viscosity and thermal conductivity are kept only as fields; LoadDll does not add either of
	/// them to the property-methods table.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		private delegate Int32 GasDynamicViscosity_PPR78_delegate(double aTemperature, double aPressure, ref double aGasMolarFractions,
			IntPtr aPPR78Data, ref double aGasDynamicViscosity);

	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		private delegate Int32 GasThermalConductivity_PPR78_delegate(double aTemperature, double aPressure, ref double aGasMolarFractions,
			IntPtr aPPR78Data, ref double aGasThermalConductivity);

	/// <summary>
	/// The flag argument is a bit mask: with the bit meanings above, 6 (binary 110) asks for the T
	/// and P derivatives but not the n derivative, and 7 asks for all three.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Gas derivatives flags: bit 0-n-derivative, bit 1-T-derivative, bit 2-P-derivative
		private delegate Int32 GasMolarEnthalpy_Derivatives_PPR78_delegate(double aTemperature, double aPressure, ref double aGasMolarFractions, 
			IntPtr aPPR78Data, Int32 aDerivativeFlags, ref double aGasHm, ref double aDGasHmDT, ref double aDGasHmDP, ref double aDGasHmDn);

	/// <summary>
	/// Same flag mask as the gas enthalpy derivatives; the value comes back in aLiquidHm and each
	/// derivative in its own ref.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Liquid derivatives flags: bit 0-n-derivative, bit 1-T-derivative, bit 2-P-derivative
		private delegate Int32 LiquidMolarEnthalpy_Derivatives_PPR78_delegate(double aTemperature, double aPressure, ref double aLiquidMolarFractions, 
			IntPtr aPPR78Data, Int32 aDerivativeFlags, ref double aLiquidHm, ref double aDLiquidHmDT, ref double aDLiquidHmDP, ref double aDLiquidHmDn);

	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Gas derivatives flags: bit 0-n-derivative, bit 1-T-derivative, bit 2-P-derivative
		private delegate Int32 GasMolarEntropy_Derivatives_PPR78_delegate(double aTemperature, double aPressure, ref double aGasMolarFractions, 
			IntPtr aPPR78Data, Int32 aDerivativeFlags, ref double aGasSm, ref double aDGasSmDT, ref double aDGasSmDP, ref double aDGasSmDn);

	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Liquid derivatives flags: bit 0-n-derivative, bit 1-T-derivative, bit 2-P-derivative
		private delegate Int32 LiquidMolarEntropy_Derivatives_PPR78_delegate(double aTemperature, double aPressure, ref double aLiquidMolarFractions, 
			IntPtr aPPR78Data, Int32 aDerivativeFlags, ref double aLiquidSm, ref double aDLiquidSmDT, ref double aDLiquidSmDP, ref double aDLiquidSmDn);

	/// <summary>
	/// Combines a property selector with the derivative mask: by the rule above, type 0 or 1
	/// returns fugacity coefficients, while 2 or 3 (the same value plus 2) returns activity
	/// coefficients.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// derivatives flags: bit 0-n-derivative, bit 1-T-derivative, bit 2-P-derivative
		// aPropertyType = 0 or 1: Fugacity Coefficient; aPropertyType = aPropertyType + 2: Activity Coefficient (IdealReference * Phi)
		private delegate Int32 GasPhi_Derivatives_PPR78_delegate(double aTemperature, double aPressure, ref double aGasMolarFractions, 
			IntPtr aPPR78Data, Int32 aPropertyType, Int32 aDerivativeFlags,
			ref double aGasPhi, ref double aDGasPhiDT, ref double aDGasPhiDP, ref double aDGasPhiDn);

	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// derivatives flags: bit 0-n-derivative, bit 1-T-derivative, bit 2-P-derivative
		// aPropertyType = 0 or 1: Fugacity Coefficient; aPropertyType = aPropertyType + 2: Activity Coefficient (IdealReference * Phi)
		private delegate Int32 LiquidPhi_Derivatives_PPR78_delegate(double aTemperature, double aPressure, ref double aLiquidMolarFractions, 
			IntPtr aPPR78Data, Int32 aPropertyType, Int32 aDerivativeFlags,
			ref double aLiquidPhi, ref double aDLiquidPhiDT, ref double aDLiquidPhiDP, ref double aDLiquidPhiDn);

	/// <summary>
	/// Two-liquid flash at fixed T and P: aInitAutoFlag is passed straight through, and the split
	/// ratio, both liquid compositions and the equilibrium constants come back through refs into
	/// arrays the caller sizes for the mixture.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Computes LL equilibrium
		private delegate Int32 FlashLLatTP_PPR78_delegate(double aTemperature, double aPressure, ref double aMolarFractions,
			IntPtr aPPR78Data, IntPtr aPropertyMethods, Boolean aInitAutoFlag,
			ref Double aSplitMolarRatio, ref double aLiquid1MolarFractions, ref double aLiquid2MolarFractions, ref double aEquilibriumConstants);

	/// <summary>
	/// Liquid-vapour flash at fixed T and P, writing the gas molar ratio, both phase compositions
	/// and the equilibrium constants.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Computes LV equilibrium,  liquid phase pressure <= 0. =====> klvttp
		private delegate Int32 FlashLVatTP_PPR78_delegate(double aTemperature, double aPressure, ref double aMolarFractions, 
			IntPtr aPPR78Data, IntPtr aPropertyMethods, Boolean aInitAutoFlag,
			ref double aGasMolarRatio, ref double aLiquidMolarFractions, ref double aGasMolarFractions, ref double aEquilibriumConstants); // klvttp

	/// <summary>
	/// Enthalpy and pressure are the inputs here, so temperature becomes an output together with
	/// the phase enthalpies, gas ratio, compositions and constants.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Computes LV equilibrium,  liquid phase pressure <= 0. =====> klvhp
		private delegate Int32 FlashLVatHP_PPR78_delegate(double aMolarEnthalpy, double aPressure, ref double aMolarFractions, 
			IntPtr aPPR78Data, IntPtr aPropertyMethods, Boolean aInitAutoFlag,
			ref double aTemperature, ref double aLiquidMolarEnthalpy, ref double aGasMolarEnthalpy, ref double aGasMolarRatio,
			ref double aLiquidMolarFractions, ref double aGasMolarFractions, ref double aEquilibriumConstants); // klvhp

	/// <summary>
	/// Entropy-and-pressure variant of the flash above: temperature and phase entropies are
	/// returned.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Computes LV equilibrium,  liquid phase pressure <= 0. =====> klvsp
		private delegate Int32 FlashLVatSP_PPR78_delegate(double aMolarEntropy, double aPressure, ref double aMolarFractions, 
			IntPtr aPPR78Data, IntPtr aPropertyMethods, Boolean aInitAutoFlag,
			ref double aTemperature, ref double aLiquidMolarEntropy, ref double aGasMolarEntropy, ref double aGasMolarRatio,
			ref double aLiquidMolarFractions, ref double aGasMolarFractions, ref double aEquilibriumConstants); // klvsp

	/// <summary>
	/// Gas molar ratio and temperature are fixed, and the pressure is solved and returned by ref.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Computes LV equilibrium,  liquid phase pressure <= 0. =====> klvwt
		private delegate Int32 FlashLVatWT_PPR78_delegate(double aGasMolarRatio, double aTemperature, ref double aMolarFractions, 
			IntPtr aPPR78Data, IntPtr aPropertyMethods, Boolean aInitAutoFlag,
			ref double aPressure, ref double aLiquidMolarFractions, ref double aGasMolarFractions, ref double aEquilibriumConstants);

	/// <summary>
	/// Gas molar ratio and pressure are fixed, and the temperature is solved and returned by ref.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Computes LV equilibrium,  liquid phase pressure <= 0. =====> klvwp
		private delegate Int32 FlashLVatWP_PPR78_delegate(double aGasMolarRatio, double aPressure, ref double aMolarFractions, 
			IntPtr aPPR78Data, IntPtr aPropertyMethods, Boolean aInitAutoFlag,
			ref double aTemperature, ref double aLiquidMolarFractions, ref double aGasMolarFractions, ref double aEquilibriumConstants);

	/// <summary>
	/// Three-phase flash at fixed T and P: it returns a liquid split ratio and a gas ratio, three
	/// compositions, and two separate sets of equilibrium constants, one liquid-liquid and one
	/// liquid-vapour.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Computes LLV equilibrium,   =====> klltp
		private delegate Int32 FlashLLVatTP_PPR78_delegate(double aTemperature, double aPressure, ref double aMolarFractions, 
			IntPtr aPPR78Data, IntPtr aPropertyMethods, Boolean aInitAutoFlag,
			ref double aLiquidMolarSplitRatio, ref double aGasMolarRatio, ref double aLiquid1MolarFractions, ref double aLiquid2MolarFractions, 
			ref double aGasMolarFractions, ref double aLLEquilibriumConstants, ref double aLVEquilibriumConstants);

	/// <summary>
	/// Three-phase flash at fixed enthalpy and pressure: temperature plus the enthalpy of each of
	/// the three phases are added to the outputs.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Computes LLV equilibrium,  liquid phase pressure <= 0. =====> kllhp
		private delegate Int32 FlashLLVatHP_PPR78_delegate(double aMolarEnthalpy, double aPressure, ref double aMolarFractions, 
			IntPtr aPPR78Data, IntPtr aPropertyMethods, Boolean aInitAutoFlag,
			ref double aTemperature, ref double aLiquid1MolarEnthalpy, ref double aLiquid2MolarEnthalpy, ref double aGasMolarEnthalpy, 
			ref double aLiquidMolarSplitRatio, ref double aGasMolarRatio, ref double aLiquid1MolarFractions, ref double aLiquid2MolarFractions, 
			ref double aGasMolarFractions, ref double aLLEquilibriumConstants, ref double aLVEquilibriumConstants);

	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Computes LLV equilibrium,  liquid phase pressure <= 0.
		private delegate Int32 FlashLLVatSP_PPR78_delegate(double aMolarEntropy, double aPressure, ref double aMolarFractions, 
			IntPtr aPPR78Data, IntPtr aPropertyMethods, Boolean aInitAutoFlag,
			ref double aTemperature, ref double aLiquid1MolarEntropy, ref double aLiquid2MolarEntropy, ref double aGasMolarEntropy, 
			ref double aLiquidMolarSplitRatio, ref double aGasMolarRatio, ref double aLiquid1MolarFractions, ref double aLiquid2MolarFractions, 
			ref double aGasMolarFractions, ref double aLLEquilibriumConstants, ref double aLVEquilibriumConstants);

	/// <summary>
	/// Three-phase flash at fixed gas ratio and temperature, where the pressure is solved; the next
	/// delegate fixes pressure and solves temperature instead.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Computes LLV equilibrium,  liquid phase pressure <= 0.
		private delegate Int32 FlashLLVatWT_PPR78_delegate(double aGasMolarRatio, double aTemperature, ref double aMolarFractions, 
			IntPtr aPPR78Data, IntPtr aPropertyMethods, Boolean aInitAutoFlag,
			ref double aPressure, ref double aLiquidMolarSplitRatio, ref double aLiquid1MolarFractions, ref double aLiquid2MolarFractions, 
			ref double aGasMolarFractions, ref double aLLEquilibriumConstants, ref double aLVEquilibriumConstants);

	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Computes LLV equilibrium,  liquid phase pressure <= 0.
		private delegate Int32 FlashLLVatWP_PPR78_delegate(double aGasMolarRatio, double aPressure, ref double aMolarFractions, 
			IntPtr aPPR78Data, IntPtr aPropertyMethods, Boolean aInitAutoFlag,
			ref double aTemperature, ref double aLiquidMolarSplitRatio, ref double aLiquid1MolarFractions, ref double aLiquid2MolarFractions, 
			ref double aGasMolarFractions, ref double aLLEquilibriumConstants, ref double aLVEquilibriumConstants);

	/// <summary>
	/// Takes two pressures and writes one result in aGasN; per the note above, aPressure1 must be
	/// the lower of the two.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Gas / Compressibility => Pressures must be in ascending order
		private delegate Int32 GasN_PPR78_delegate(double aTemperature, double aPressure1, double aPressure2, ref double aGasMolarFractions, 
			IntPtr aPPR78Data, IntPtr aPropertyMethods, ref double aGasN);

	/// <summary>
	/// Builds a wet composition from a dry one using a humidity kind selector and its value; both
	/// integer and value are passed through as given.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		private delegate Int32 WetGasComposition_PPR78_delegate(double aTemperature, double aPressure, ref double aDryMolarFractions,
			Int32 aHumidityType, double aHumidityValue, IntPtr aPPR78Data, IntPtr aPropertyMethods, ref double aWetMolarFractions);

	/// <summary>
	/// Works the other way from the wet composition, returning relative and absolute humidity.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		private delegate Int32 Humidity_PPR78_delegate(double aTemperature, double aPressure, ref double aWetMolarFractions,
			IntPtr aPPR78Data, IntPtr aPropertyMethods, ref double aRelativeHumidity, ref double aAbsoluteHumidity);

	/// <summary>
	/// Returns the mixture critical temperature, pressure, volume and Z through refs; it needs no T
	/// or P input.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		private delegate Int32 CriticalPoint_PPR78_delegate(ref double aMolarFractions, 
			IntPtr aPPR78Data, IntPtr aPropertyMethods, ref Double aCriticalTemperature, ref Double aCriticalPressure, 
			ref double aCriticalVolume, ref double aCriticalZ);

	/// <summary>
	/// Traces aPtsNumber points from the start pressure and temperature with the given steps,
	/// writing into the pressure, temperature and molar-ratio arrays, which must each hold
	/// aPtsNumber values. It also writes the critical point, the cricondentherm and the
	/// cricondenbar.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Note: can be used for Bubble- or Dew-point line computation.
		// gasMolarRatio must be between 0.0 and 1.0 but not 0.0 nor 1.0.
		private delegate Int32 PhaseEnvelope_PPR78_delegate(Double aGasMolarRatio, double aPressureStart, Double aTemperatureStart,
			double aPressureStep, double aTemperatureStep, ref Double aMolarFractions,
			Int32 aPtsNumber, double aStopCriterion,
			IntPtr aPPR78Data, IntPtr aPropertyMethods,	ref double aPressures, ref double aTemperatures, ref double aMolarRatios,
			ref Double aCriticalTemperature, ref Double aCriticalPressure, 
			ref Double aCricondenthermT, ref Double aCricondenthermP, ref Double aCricondenbarT, ref Double aCricondenbarP);

	/// <summary>
	/// aMethod and the salt percentage are passed through unchanged; the native side picks the
	/// model from the codes listed above.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Only for Methane-Ethane-[Propane]-Water systems. method 1-Water In Gas 2-Hydrate 3-Ice.
		// aSaltMassPercent must be a value with 0 <= aSaltMassPercent <= 30%
		// aModelMethod =    0 Free & associated water model (J.W.LEE-1964 / COST 647 Roland Ducros), 
		//				    10 Like 0 with a Maximum Temperature fixed at 293.15°K (20°C), 
		//				   100 Like 0 with a Maximum Pressure fixed at 303975 Pa (45psia), 
		//   1 Free water model (Q.JUNZHI-HUANG), 
		//  21 Methane-Ethane-[Propane] & Free water model (M.B.MCKETTA-1964 or W.A.WILCOX-1941), 
		//  22 Methane-Ethane-[Propane] & Free water model (P.BALLARD), 
		//  31 Methane-Ethane-[Propane] & Free water model & KOZENY's theory 
		// Water-Dew Temperature.
		private delegate Int32 WaterDewTemperature_PPR78_delegate(double aPressure, ref double aMolarFractions, 
			Int32 aMethod, double aSaltMassPercent,	IntPtr aPPR78Data, IntPtr aPropertyMethods, ref double aDewTemperature);

	/// <summary>
	/// Pressure counterpart of the water-dew temperature call, with temperature as input and the
	/// dew pressure as output.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Only for Methane-Ethane-[Propane]-Water systems. method 1-Water In Gas; 2-Hydrate.
		// aSaltMassPercent must be a value with 0 <= aSaltMassPercent <= 30%
		// aModelMethod =    0 Free & associated water model (J.W.LEE-1964 / COST 647 Roland Ducros), 
		//				    10 Like 0 with a Maximum Temperature fixed at 293.15°K (20°C), 
		//				   100 Like 0 with a Maximum Pressure fixed at 303975 Pa (45psia), 
		//     1 Free water model (Q.JUNZHI-HUANG), 
		//    21 Methane-Ethane-[Propane] & Free water model (M.B.MCKETTA-1964 or W.A.WILCOX-1941), 
		//    22 Methane-Ethane-[Propane] & Free water model (P.BALLARD), 
		//    31 Methane-Ethane-[Propane] & Free water model & KOZENY's theory 
		// Water-Dew Pressure.
		private delegate Int32 WaterDewPressure_PPR78_delegate(double aTemperature, ref double aMolarFractions, 
			Int32 aMethod, double aSaltMassPercent,	IntPtr aPPR78Data, IntPtr aPropertyMethods, ref double aDewPressure);

	/// <summary>
	/// Computes the water-dew line between the start and end pressures, writing aPtsNumber pressure
	/// and temperature pairs into the two arrays.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Only for Methane-Ethane-[Propane]-Water systems. method 1-Water In Gas 2-Hydrate 3-Ice.
		// aSaltMassPercent must be a value with 0 <= aSaltMassPercent <= 30%
		// aModelMethod =    0 Free & associated water model (J.W.LEE-1964 / COST 647 Roland Ducros), 
		//				    10 Like 0 with a Maximum Temperature fixed at 293.15°K (20°C), 
		//				   100 Like 0 with a Maximum Pressure fixed at 303975 Pa (45psia), 
		//   1 Free water model (Q.JUNZHI-HUANG), 
		//  21 Methane-Ethane-[Propane] & Free water model (M.B.MCKETTA-1964 or W.A.WILCOX-1941), 
		//  22 Methane-Ethane-[Propane] & Free water model (P.BALLARD), 
		//  31 Methane-Ethane-[Propane] & Free water model & KOZENY's theory 
		// Water-Dew Line.
		private delegate Int32 WaterDewLine_PPR78_delegate(double aPressureStart, double aPressureEnd, double aTemperatureStart, 
			ref double aMolarFractions, Int32 aPtsNumber, Int32 aMethod, double aSaltMassPercent,
			IntPtr aPPR78Data, IntPtr aPropertyMethods, ref double aPressures, ref double aTemperatures);

	/// <summary>
	/// Hydrate line with an optional inhibitor given by code, molecular weight and mass percent; by
	/// the note above, aPtsNumber must not exceed 30 and the pressures must ascend.
	/// </summary>
	[UnmanagedFunctionPointer(CallingConvention.StdCall)]
		// Only for Methane-Ethane-[Propane]-Water systems. inhibitor code can be 0-None, 1-Methanol, 2-TEG. 
		// aPtsNumber <= 30
		// PR1978 EoS/M.B.Mc Ketta Correlation,  M.V.Tkachuk Model (ternary mixture), W.Song &  al. Model (for 2-TEG), Carlos A.Vega model until pressure 1000 atma.
		// Pressures must be in ascending order !!!
		private delegate Int32 HydrateLine_PPR78_delegate(ref double aMolarFractions, Int32 aInhibitorCode, double aInhibitorMolecularWeight,
			double aInhibitorMassPercent, Int32 aPtsNumber, IntPtr aPPR78Data, IntPtr aPropertyMethods, ref double aTemperatures, ref double aPressures);

	/// <summary>
	/// Each delegate field is resolved from the library in LoadDll and set to null by FreeDll when
	/// disposing; holding them in fields keeps them from being collected while the library stays
	/// loaded.
	/// </summary>
	private ConvertPPR78GroupData_delegate _convertPPR78GroupData;
	private MolecularWeight_delegate _molecularWeight;
	private GasDensity_PPR78_delegate _gasDensity_PPR78;
	private LiquidDensity_PPR78_delegate _liquidDensity_PPR78;
	private GasSpecificHeat_PPR78_delegate _gasSpecificHeat_PPR78;
	private GasMolarEnthalpy_PPR78_delegate _gasMolarEnthalpy_PPR78;
	private LiquidMolarEnthalpy_PPR78_delegate _liquidMolarEnthalpy_PPR78;
	private GasMolarFreeEnthalpy_PPR78_delegate _gasMolarFreeEnthalpy_PPR78;
	private LiquidMolarFreeEnthalpy_PPR78_delegate _liquidMolarFreeEnthalpy_PPR78;
	private GasMolarEntropy_PPR78_delegate _gasMolarEntropy_PPR78;
	private LiquidMolarEntropy_PPR78_delegate _liquidMolarEntropy_PPR78;
	private GasDynamicViscosity_PPR78_delegate _gasDynamicViscosity_PPR78;
	private GasThermalConductivity_PPR78_delegate _gasThermalConductivity_PPR78;

	/// <summary>
	/// Derivative delegates; the enthalpy, entropy and phi ones all go into the property-methods
	/// table.
	/// </summary>
	private GasMolarEnthalpy_Derivatives_PPR78_delegate _gasMolarEnthalpy_Derivatives_PPR78;
	private LiquidMolarEnthalpy_Derivatives_PPR78_delegate _liquidMolarEnthalpy_Derivatives_PPR78;
	private GasMolarEntropy_Derivatives_PPR78_delegate _gasMolarEntropy_Derivatives_PPR78;
	private LiquidMolarEntropy_Derivatives_PPR78_delegate _liquidMolarEntropy_Derivatives_PPR78;
	private GasPhi_Derivatives_PPR78_delegate _gasPhi_Derivatives_PPR78;
	private LiquidPhi_Derivatives_PPR78_delegate _liquidPhi_Derivatives_PPR78;

	/// <summary>
	/// Of the flash delegates, only the two-liquid and the five liquid-vapour ones go into the
	/// property-methods table; the three-phase ones are kept only as fields.
	/// </summary>
	private FlashLLatTP_PPR78_delegate _flashLLatTP_PPR78;
	private FlashLVatTP_PPR78_delegate _flashLVatTP_PPR78;
	private FlashLVatHP_PPR78_delegate _flashLVatHP_PPR78;
	private FlashLVatSP_PPR78_delegate _flashLVatSP_PPR78;
	private FlashLVatWT_PPR78_delegate _flashLVatWT_PPR78;
	private FlashLVatWP_PPR78_delegate _flashLVatWP_PPR78;
	private FlashLLVatTP_PPR78_delegate _flashLLVatTP_PPR78;
	private FlashLLVatHP_PPR78_delegate _flashLLVatHP_PPR78;
	private FlashLLVatSP_PPR78_delegate _flashLLVatSP_PPR78;
	private FlashLLVatWT_PPR78_delegate _flashLLVatWT_PPR78;
	private FlashLLVatWP_PPR78_delegate _flashLLVatWP_PPR78;

	/// <summary>
	/// Envelope, water and hydrate delegates, resolved in LoadDll but kept only as fields.
	/// </summary>
	private GasN_PPR78_delegate _gasN_PPR78;
	private WetGasComposition_PPR78_delegate _wetGasComposition_PPR78;
	private Humidity_PPR78_delegate _humidity_PPR78;
	private CriticalPoint_PPR78_delegate _criticalPoint_PPR78;
	private PhaseEnvelope_PPR78_delegate _phaseEnvelope_PPR78;
	private WaterDewTemperature_PPR78_delegate _waterDewTemperature_PPR78;
	private WaterDewPressure_PPR78_delegate _waterDewPressure_PPR78;
	private HydrateLine_PPR78_delegate _hydrateLine_PPR78;
	private WaterDewLine_PPR78_delegate _waterDewLine_PPR78;

		/// <summary>
		/// Lazy getter: creates the UNIFAC wrapper on first use and returns the same instance
		/// afterwards. It has no lock of its own; BuildPPR78Data calls it inside _locker.
		/// </summary>
		private SFAUNIFACWrapper UNIFACWrapper()
		{
			if (_unifacWrapper == null)
				_unifacWrapper = new SFAUNIFACWrapper();

			return _unifacWrapper;
		}

		/// <summary>
		/// Directory of the executing assembly with a trailing backslash, so a file name can be
		/// appended directly.
		/// </summary>
		private String GetSpecificLibraryFolder()
		{
			return Path.GetDirectoryName(Assembly.GetExecutingAssembly().Location) + "\\";
		}

		/// <summary>
		/// Prefers the copy of the library that sits beside this assembly; if none exists there,
		/// passes the bare name so that LoadLibrary searches its usual path. LoadDll treats a zero
		/// result as failure.
		/// </summary>
		private IntPtr SpecificLoadLibrary(String aLibraryName)
		{
			String fullName = GetSpecificLibraryFolder() + aLibraryName;

			if (File.Exists(fullName))
				return UnsafeMethods.LoadLibrary(fullName);
			else
				return UnsafeMethods.LoadLibrary(aLibraryName);
		}

		/// <summary>
		/// T is used only for typeof(T), to build a delegate of that type from the export address.
		/// A missing export throws with the export name in the message, and callers cast the
		/// returned Delegate back with as.
		/// </summary>
		private Delegate LoadExternalFunction<T>(string aFunctionName) where T: class
		{
			IntPtr funcAddr = UnsafeMethods.GetProcAddress(_libHandle, aFunctionName);
			if (funcAddr == IntPtr.Zero)
				throw new Exception("GetProcAddress-->" + aFunctionName + " failed.");

			return Marshal.GetDelegateForFunctionPointer(funcAddr, typeof(T));
		}

		/// <summary>
		/// Resolves every export in one pass and fills the property-methods table; any missing
		/// export throws before _libLoaded is set.
		/// </summary>
		private void LoadDll()
		{
			// A non-zero handle means LoadLibrary already succeeded, so a second call does no
			// work.
			if (_libHandle != IntPtr.Zero)
				return;

			_libHandle = SpecificLoadLibrary(_libName);

			if (_libHandle == IntPtr.Zero)
				throw new Exception("Unable to load the library: " + _libName);

			// Each export is looked up by the exact string given; for the flash, envelope and
			// water routines these strings have no _PPR78 suffix, unlike the field names.
			_convertPPR78GroupData = LoadExternalFunction<ConvertPPR78GroupData_delegate>("ConvertPPR78GroupData") as ConvertPPR78GroupData_delegate;
			_molecularWeight = LoadExternalFunction<MolecularWeight_delegate>("MolecularWeight") as MolecularWeight_delegate;
			_gasDensity_PPR78 = LoadExternalFunction<GasDensity_PPR78_delegate>("GasDensity_PPR78") as GasDensity_PPR78_delegate;
			_liquidDensity_PPR78 = LoadExternalFunction<LiquidDensity_PPR78_delegate>("LiquidDensity_PPR78") as LiquidDensity_PPR78_delegate;
			_gasSpecificHeat_PPR78 = LoadExternalFunction<GasSpecificHeat_PPR78_delegate>("GasSpecificHeat_PPR78") as GasSpecificHeat_PPR78_delegate;
			_gasMolarEnthalpy_PPR78 = LoadExternalFunction<GasMolarEnthalpy_PPR78_delegate>("GasMolarEnthalpy_PPR78") as GasMolarEnthalpy_PPR78_delegate;
			_liquidMolarEnthalpy_PPR78 = LoadExternalFunction<LiquidMolarEnthalpy_PPR78_delegate>("LiquidMolarEnthalpy_PPR78") as LiquidMolarEnthalpy_PPR78_delegate;
			_gasMolarFreeEnthalpy_PPR78 = LoadExternalFunction<GasMolarFreeEnthalpy_PPR78_delegate>("GasMolarFreeEnthalpy_PPR78") as GasMolarFreeEnthalpy_PPR78_delegate;
			_liquidMolarFreeEnthalpy_PPR78 = LoadExternalFunction<LiquidMolarFreeEnthalpy_PPR78_delegate>("LiquidMolarFreeEnthalpy_PPR78") as LiquidMolarFreeEnthalpy_PPR78_delegate;
			_gasMolarEntropy_PPR78 = LoadExternalFunction<GasMolarEntropy_PPR78_delegate>("GasMolarEntropy_PPR78") as GasMolarEntropy_PPR78_delegate;
			_liquidMolarEntropy_PPR78 = LoadExternalFunction<LiquidMolarEntropy_PPR78_delegate>("LiquidMolarEntropy_PPR78") as LiquidMolarEntropy_PPR78_delegate;
			_gasDynamicViscosity_PPR78 = LoadExternalFunction<GasDynamicViscosity_PPR78_delegate>("GasDynamicViscosity_PPR78") as GasDynamicViscosity_PPR78_delegate;
			_gasThermalConductivity_PPR78 = LoadExternalFunction<GasThermalConductivity_PPR78_delegate>("GasThermalConductivity_PPR78") as GasThermalConductivity_PPR78_delegate;

			_gasMolarEnthalpy_Derivatives_PPR78 = LoadExternalFunction<GasMolarEnthalpy_Derivatives_PPR78_delegate>("GasMolarEnthalpy_Derivatives_PPR78") as GasMolarEnthalpy_Derivatives_PPR78_delegate;
			_liquidMolarEnthalpy_Derivatives_PPR78 = LoadExternalFunction<LiquidMolarEnthalpy_Derivatives_PPR78_delegate>("LiquidMolarEnthalpy_Derivatives_PPR78") as LiquidMolarEnthalpy_Derivatives_PPR78_delegate;
			_gasMolarEntropy_Derivatives_PPR78 = LoadExternalFunction<GasMolarEntropy_Derivatives_PPR78_delegate>("GasMolarEntropy_Derivatives_PPR78") as GasMolarEntropy_Derivatives_PPR78_delegate;
			_liquidMolarEntropy_Derivatives_PPR78 = LoadExternalFunction<LiquidMolarEntropy_Derivatives_PPR78_delegate>("LiquidMolarEntropy_Derivatives_PPR78") as LiquidMolarEntropy_Derivatives_PPR78_delegate;
			_gasPhi_Derivatives_PPR78 = LoadExternalFunction<GasPhi_Derivatives_PPR78_delegate>("GasPhi_Derivatives_PPR78") as GasPhi_Derivatives_PPR78_delegate;
			_liquidPhi_Derivatives_PPR78 = LoadExternalFunction<LiquidPhi_Derivatives_PPR78_delegate>("LiquidPhi_Derivatives_PPR78") as LiquidPhi_Derivatives_PPR78_delegate;
			
			_flashLLatTP_PPR78 = LoadExternalFunction<FlashLLatTP_PPR78_delegate>("FlashLLatTP") as FlashLLatTP_PPR78_delegate;
			_flashLVatTP_PPR78 = LoadExternalFunction<FlashLVatTP_PPR78_delegate>("FlashLVatTP") as FlashLVatTP_PPR78_delegate;
			_flashLVatHP_PPR78 = LoadExternalFunction<FlashLVatHP_PPR78_delegate>("FlashLVatHP") as FlashLVatHP_PPR78_delegate;
			_flashLVatSP_PPR78 = LoadExternalFunction<FlashLVatSP_PPR78_delegate>("FlashLVatSP") as FlashLVatSP_PPR78_delegate;
			_flashLVatWT_PPR78 = LoadExternalFunction<FlashLVatWT_PPR78_delegate>("FlashLVatWT") as FlashLVatWT_PPR78_delegate;
			_flashLVatWP_PPR78 = LoadExternalFunction<FlashLVatWP_PPR78_delegate>("FlashLVatWP") as FlashLVatWP_PPR78_delegate;
			_flashLLVatTP_PPR78 = LoadExternalFunction<FlashLLVatTP_PPR78_delegate>("FlashLLVatTP") as FlashLLVatTP_PPR78_delegate;
			_flashLLVatHP_PPR78 = LoadExternalFunction<FlashLLVatHP_PPR78_delegate>("FlashLLVatHP") as FlashLLVatHP_PPR78_delegate;
			_flashLLVatSP_PPR78 = LoadExternalFunction<FlashLLVatSP_PPR78_delegate>("FlashLLVatSP") as FlashLLVatSP_PPR78_delegate;
			_flashLLVatWT_PPR78 = LoadExternalFunction<FlashLLVatWT_PPR78_delegate>("FlashLLVatWT") as FlashLLVatWT_PPR78_delegate;
			_flashLLVatWP_PPR78 = LoadExternalFunction<FlashLLVatWP_PPR78_delegate>("FlashLLVatWP") as FlashLLVatWP_PPR78_delegate;

			_gasN_PPR78 = LoadExternalFunction<GasN_PPR78_delegate>("GasN") as GasN_PPR78_delegate;
			_wetGasComposition_PPR78 = LoadExternalFunction<WetGasComposition_PPR78_delegate>("WetGasComposition") as WetGasComposition_PPR78_delegate;
			_humidity_PPR78 = LoadExternalFunction<Humidity_PPR78_delegate>("Humidity") as Humidity_PPR78_delegate;
			_criticalPoint_PPR78 = LoadExternalFunction<CriticalPoint_PPR78_delegate>("CriticalPoint") as CriticalPoint_PPR78_delegate;
			_phaseEnvelope_PPR78 = LoadExternalFunction<PhaseEnvelope_PPR78_delegate>("PhaseEnvelope") as PhaseEnvelope_PPR78_delegate;
			_waterDewTemperature_PPR78 = LoadExternalFunction<WaterDewTemperature_PPR78_delegate>("WaterDewTemperature") as WaterDewTemperature_PPR78_delegate;
			_waterDewPressure_PPR78 = LoadExternalFunction<WaterDewPressure_PPR78_delegate>("WaterDewPressure") as WaterDewPressure_PPR78_delegate;
			_hydrateLine_PPR78 = LoadExternalFunction<HydrateLine_PPR78_delegate>("HydrateLine") as HydrateLine_PPR78_delegate;
			_waterDewLine_PPR78 = LoadExternalFunction<WaterDewLine_PPR78_delegate>("WaterDewLine") as WaterDewLine_PPR78_delegate;
			
			// Set once all lookups have succeeded and before the table is filled from the
			// delegates.
			_libLoaded = true;

			// Twenty entries are filled here from the resolved delegates: six flashes, two phi
			// derivatives, two densities, four enthalpy, four entropy and two free-enthalpy
			// routines.
			_propertyMethods.FlashLLatTP = Marshal.GetFunctionPointerForDelegate(_flashLLatTP_PPR78);
			_propertyMethods.FlashLVatTP = Marshal.GetFunctionPointerForDelegate(_flashLVatTP_PPR78);
			_propertyMethods.FlashLVatHP = Marshal.GetFunctionPointerForDelegate(_flashLVatHP_PPR78);
			_propertyMethods.FlashLVatSP = Marshal.GetFunctionPointerForDelegate(_flashLVatSP_PPR78);
			_propertyMethods.FlashLVatWT = Marshal.GetFunctionPointerForDelegate(_flashLVatWT_PPR78);
			_propertyMethods.FlashLVatWP = Marshal.GetFunctionPointerForDelegate(_flashLVatWP_PPR78);

			_propertyMethods.GasPhi_Derivatives = Marshal.GetFunctionPointerForDelegate(_gasPhi_Derivatives_PPR78);
			_propertyMethods.LiquidPhi_Derivatives = Marshal.GetFunctionPointerForDelegate(_liquidPhi_Derivatives_PPR78);

			_propertyMethods.GasDensity = Marshal.GetFunctionPointerForDelegate(_gasDensity_PPR78);
			_propertyMethods.LiquidDensity = Marshal.GetFunctionPointerForDelegate(_liquidDensity_PPR78);

			_propertyMethods.GasMolarEnthalpy = Marshal.GetFunctionPointerForDelegate(_gasMolarEnthalpy_PPR78);
			_propertyMethods.GasMolarEnthalpy_Derivatives = Marshal.GetFunctionPointerForDelegate(_gasMolarEnthalpy_Derivatives_PPR78);
			_propertyMethods.LiquidMolarEnthalpy = Marshal.GetFunctionPointerForDelegate(_liquidMolarEnthalpy_PPR78);
			_propertyMethods.LiquidMolarEnthalpy_Derivatives = Marshal.GetFunctionPointerForDelegate(_liquidMolarEnthalpy_Derivatives_PPR78);

			_propertyMethods.GasMolarEntropy = Marshal.GetFunctionPointerForDelegate(_gasMolarEntropy_PPR78);
			_propertyMethods.GasMolarEntropy_Derivatives = Marshal.GetFunctionPointerForDelegate(_gasMolarEntropy_Derivatives_PPR78);
			_propertyMethods.LiquidMolarEntropy = Marshal.GetFunctionPointerForDelegate(_liquidMolarEntropy_PPR78);
			_propertyMethods.LiquidMolarEntropy_Derivatives = Marshal.GetFunctionPointerForDelegate(_liquidMolarEntropy_Derivatives_PPR78);

			_propertyMethods.GasMolarFreeEnthalpy = Marshal.GetFunctionPointerForDelegate(_gasMolarFreeEnthalpy_PPR78);
			_propertyMethods.LiquidMolarFreeEnthalpy = Marshal.GetFunctionPointerForDelegate(_liquidMolarFreeEnthalpy_PPR78);
		}

		/// <summary>
		/// Shared release path for Dispose (true) and the finalizer (false). The data block is
		/// freed first, then the delegates are cleared when disposing, and the library is unloaded
		/// last.
		/// </summary>
		private void FreeDll(Boolean aDisposing)
		{
			// Runs on both paths, so the unmanaged mixture data is released even when only the
			// finalizer runs.
			_ppr78Data.Free();

			// Managed references are cleared only on the dispose path; the finalizer path leaves
			// other managed objects alone.
			if (aDisposing)
			{
				_convertPPR78GroupData = null;

				_molecularWeight = null;
				_gasDensity_PPR78 = null;
				_liquidDensity_PPR78 = null;
				_gasSpecificHeat_PPR78 = null;
				_gasMolarEnthalpy_PPR78 = null;
				_liquidMolarEnthalpy_PPR78 = null;
				_gasMolarFreeEnthalpy_PPR78 = null;
				_liquidMolarFreeEnthalpy_PPR78 = null;
				_gasMolarEntropy_PPR78 = null;
				_liquidMolarEntropy_PPR78 = null;
				_gasDynamicViscosity_PPR78 = null;
				_gasThermalConductivity_PPR78 = null;

				_gasMolarEnthalpy_Derivatives_PPR78 = null;
				_liquidMolarEnthalpy_Derivatives_PPR78 = null;
				_gasMolarEntropy_Derivatives_PPR78 = null;
				_liquidMolarEntropy_Derivatives_PPR78 = null;
				_gasPhi_Derivatives_PPR78 = null;
				_liquidPhi_Derivatives_PPR78 = null;

				_flashLLatTP_PPR78 = null;
				_flashLVatTP_PPR78 = null;
				_flashLVatHP_PPR78 = null;
				_flashLVatSP_PPR78 = null;
				_flashLVatWT_PPR78 = null;
				_flashLVatWP_PPR78 = null;
				_flashLLVatTP_PPR78 = null;
				_flashLLVatHP_PPR78 = null;
				_flashLLVatSP_PPR78 = null;
				_flashLLVatWT_PPR78 = null;
				_flashLLVatWP_PPR78 = null;

				_gasN_PPR78 = null;
				_wetGasComposition_PPR78 = null;
				_humidity_PPR78 = null;
				_criticalPoint_PPR78 = null;
				_phaseEnvelope_PPR78 = null;
				_waterDewTemperature_PPR78 = null;
				_waterDewPressure_PPR78 = null;
				_hydrateLine_PPR78 = null;
				_waterDewLine_PPR78 = null;
			}

			// The finally block resets the handle and flag even if FreeLibrary throws, so a later
			// BuildPPR78Data call would load the library again.
			try
			{
				UnsafeMethods.FreeLibrary(_libHandle);
			}
			finally
			{
				_libHandle = IntPtr.Zero;
				_libLoaded = false;
			}
		}

		/// <summary>
		/// Does not load the library; loading is deferred to the first BuildPPR78Data call.
		/// </summary>
		public SFAPPR78StreamWrapper() 
		{
			_libName = "CALVITORThrmMixt.dll";
			_libHandle = IntPtr.Zero;
			_libLoaded = false;

			// Both structs are initialized before any native call so that BuildPPR78Data can check
			// CompoundNumber before it allocates.
			_ppr78Data.Initialize();
			_propertyMethods.Initialize();

			_unifacWrapper = null;
		}

		/// <summary>
		/// Fallback when Dispose was not called; it passes false so that no delegate fields are
		/// touched during finalization.
		/// </summary>
		~SFAPPR78StreamWrapper()
		{
			FreeDll(false);
		}

		/// <summary>
		/// Frees everything now and suppresses the finalizer so that FreeDll does not run a second
		/// time.
		/// </summary>
		public void Dispose()
		{
			FreeDll(true);

			GC.SuppressFinalize(this);
		}

		/// <summary>
		/// Sets only the water-hydrocarbon flag in the current data block; a later BuildPPR78Data
		/// call overwrites it with its own aIsWaterHC argument.
		/// </summary>
		public void FixWaterHydrocarbonModelFlag(Boolean aModelFlag)
		{
			_ppr78Data.WaterHCData.IsWaterHC = aModelFlag;
		}

		/// <summary>
		/// Builds the whole mixture data block under the shared lock. It loads the library on
		/// demand, frees any earlier data, queries and converts group parameters, then copies pure
		/// properties, correlations, water settings and numerical settings. Any failure inside is
		/// rethrown with the prefix "BuildPPR78Data call failed: ".
		/// </summary>
		public unsafe void BuildPPR78Data(Int32 aCompoundNumber, String[] aPPR78Decompositions, Double[,] aCompoundProperties,
			CALVITORStreamTDependentProperty[,] aCorrelations, 
			Boolean aIsWaterHC, Double aSoleau1, Double aSoleau2, Double aSoleau3, Double aSoleau4, Double aSoleau5,
			Double aConvergenceCriterion, Double aBranchingCriterion, Double aNonEvolutionCriterion, Int32 aIterationMaximumNumber,
			Double aInitialDampingFactor, Double aPureCompoundThreshold, Double aNormalizationThreshold)
		{
			// Serializes loading and data building across all instances, because the lock object
			// is static.
			lock (_locker)
			{
				if (!_libLoaded)
					LoadDll();

				// Checked again because LoadDll may return without loading; if the flag is still
				// false, the else branch throws.
				if (_libLoaded)
				{
					try
					{
						// A non-zero compound count means an earlier build allocated data, so it
						// is freed before Allocate runs again; calling this method twice therefore
						// replaces the mixture instead of adding to it.
						if (_ppr78Data.CompoundNumber != 0)
							_ppr78Data.Free();

						// The parameter file name is appended to the model folder returned by the
						// UNIFAC wrapper.
						String modelFileName = this.UNIFACWrapper().ModelFolder() + "CALVITOR_PPR78.xud";

						Boolean useLowMemory = false;
						UNIFACParameters* uNIFACParameters;
						// On success this allocates a UNIFACParameters block that must be handed
						// back through ReleaseParameters; on failure nothing is allocated and the
						// else branch throws.
						if (this.UNIFACWrapper().QueryParametersLite(modelFileName, useLowMemory, aPPR78Decompositions, 
							out uNIFACParameters))  //  Allocate memory + UNIFACParameters
						{
							try
							{
								// The inner catch rewraps any error, so a false return surfaces as
								// "BuildPPR78Data call failed: ConvertPPR78GroupData call failed:
								// it returned false." once the outer catch adds its own prefix.
								try
								{
									// Sizes the data block by the compound count and the group
									// count NGDim that the parameter query reported, before the
									// conversion writes into its group data.
									_ppr78Data.Allocate(aCompoundNumber, uNIFACParameters->NGDim);

									if (!_convertPPR78GroupData(aCompoundNumber, uNIFACParameters->NGDim,
										uNIFACParameters->NU, uNIFACParameters->A, uNIFACParameters->B,
										ref _ppr78Data.ModelData->GroupsData))
										throw new Exception("it returned false.");
								}
								catch (Exception error)
								{
									throw new Exception("ConvertPPR78GroupData call failed: " + error.Message);
								}
							}
							finally
							{
								// In the finally block, so the parameter memory is released
								// whether or not the conversion succeeded.
								this.UNIFACWrapper().ReleaseParameters(uNIFACParameters);  // Release memory
							}
						}
						else
							throw new Exception("QueryParametersLite call failed.");

						// Pur is filled with the first array index changing fastest: for a 2 by 3
						// array the order is [0,0], [1,0], [0,1], [1,1], [0,2], [1,2]. That writes
						// 6 doubles, so the buffer set up by Allocate must hold at least
						// GetLength(0) times GetLength(1) values.
						Int32 k = 0;
						double* p_double_Pur = (double*)_ppr78Data.PurData.Pur;
						for (var j = 0; j < aCompoundProperties.GetLength(1); ++j)
							for (var i = 0; i < aCompoundProperties.GetLength(0); ++i)
							{
								p_double_Pur[k] = aCompoundProperties[i, j];
								k++;
							}

						// T_Pur gets the same values with the second index changing fastest, so
						// for the 2 by 3 array it reads [0,0], [0,1], [0,2], [1,0], [1,1], [1,2];
						// the two buffers hold transposed copies of one table.
						k = 0;
						double* p_double_T_Pur = (double*)_ppr78Data.PurData.T_Pur;
						for (var i = 0; i < aCompoundProperties.GetLength(0); ++i)
							for (var j = 0; j < aCompoundProperties.GetLength(1); ++j)
							{
								p_double_T_Pur[k] = aCompoundProperties[i, j];
								k++;
							}

					k = 0;
					// Correlations are copied in row order, one CompoundCorrelation per array
					// element, with k counting the elements written.
					CompoundCorrelation* p_CompoundCorrelation = (CompoundCorrelation*)_ppr78Data.PurData.Correlations;
					for (var i = 0; i < aCorrelations.GetLength(0); ++i)
						for (var j = 0; j < aCorrelations.GetLength(1); ++j)
						{
							p_CompoundCorrelation[k].CorrelationID = aCorrelations[i,j].CorrelationID;
							p_CompoundCorrelation[k].CoefficientNumber = aCorrelations[i,j].NumberOfCoefficients;
							// A correlation with no coefficients gets a zero pointer, so no
							// unmanaged memory is allocated for it.
							if (p_CompoundCorrelation[k].CoefficientNumber == 0)
							{
								p_CompoundCorrelation[k].CorrelationCoefficients = IntPtr.Zero;

							}
							else
							{
								// One unmanaged buffer per correlation, sized by the coefficient
								// count; for example 4 coefficients take 4 times 8 bytes, which is
								// 32 bytes, and are copied one by one.
								p_CompoundCorrelation[k].CorrelationCoefficients = Marshal.AllocHGlobal(p_CompoundCorrelation[k].CoefficientNumber * Marshal.SizeOf(typeof(double)));
								double* coefficients = (double*)p_CompoundCorrelation[k].CorrelationCoefficients;
								for (Int32 l = 0; l < p_CompoundCorrelation[k].CoefficientNumber; ++l)
									coefficients[l] = aCorrelations[i,j].CorrelationCoefficients[l];
							}
							// The valid temperature range is copied along with the coefficients.
							p_CompoundCorrelation[k].TMin = aCorrelations[i, j].MinimumTemperature;
							p_CompoundCorrelation[k].TMax = aCorrelations[i, j].MaximumTemperature;
							k++;
						}

					// Water-hydrocarbon flag and its five coefficients are taken from the
					// arguments, which replaces any value set earlier by
					// FixWaterHydrocarbonModelFlag.
					_ppr78Data.WaterHCData.IsWaterHC = aIsWaterHC;
					_ppr78Data.WaterHCData.SOLEAU1 = aSoleau1;
					_ppr78Data.WaterHCData.SOLEAU2 = aSoleau2;
					_ppr78Data.WaterHCData.SOLEAU3 = aSoleau3;
					_ppr78Data.WaterHCData.SOLEAU4 = aSoleau4;
					_ppr78Data.WaterHCData.SOLEAU5 = aSoleau5;

					// Solver settings taken from the arguments.
					_ppr78Data.NumericalsData.ConvergenceCriterion = aConvergenceCriterion;
					_ppr78Data.NumericalsData.BranchingCriterion = aBranchingCriterion;
					_ppr78Data.NumericalsData.NonEvolutionCriterion = aNonEvolutionCriterion;
					_ppr78Data.NumericalsData.IterationMaximumNumber = aIterationMaximumNumber;
					_ppr78Data.NumericalsData.PureCompoundThreshold = aPureCompoundThreshold;
					_ppr78Data.NumericalsData.NormalizationThreshold = aNormalizationThreshold;

					// Advanced parameters -------------------------------------
					_ppr78Data.NumericalsData.FlashVersion = 2;
					// The printing settings, like FlashVersion above, are fixed values and are not
					// taken from the arguments.
					_ppr78Data.NumericalsData.PrintingFlag = 0;
					_ppr78Data.NumericalsData.PrintingLogicalUnit = 10;
					_ppr78Data.NumericalsData.InitialDampingFactor = aInitialDampingFactor;
					_ppr78Data.NumericalsData.PureCompoundThreshold = aPureCompoundThreshold;
					_ppr78Data.NumericalsData.NormalizationThreshold = aNormalizationThreshold;
					
				}
					catch(Exception error)
					{
						// Any error inside the build is rethrown with this prefix; the lock
						// statement releases _locker as the exception leaves the block.
						throw new Exception("BuildPPR78Data call failed: " + error.Message);
					}
				}
				else
					throw new Exception("Unable to load the DLL during BuildPPR78Data call.");
			}
		}
	}
}
