/* Plain stand-in for the outside native thermodynamics library CALVITORThrmMixt.dll that
   003_PelteTia's SFAPPR78StreamWrapper loads. It exports every function name LoadDll asks for.
   ConvertPPR78GroupData does the PPR78 group conversion; every other function ignores its
   arguments and returns STUB_ERROR (the computation is not available in this stand-in).
   Built as a shared object under the file name CALVITORThrmMixt.dll. */
#include <stddef.h>

#define STUB_ERROR (-1)

/* Same layout as PelteTia's TPPR78GroupsData (Pack = 1). The caller (TThermoData.Allocate)
   owns the arrays; all are doubles, row-major:
   PCA, PCB, DIVISION [group][group]; FRACT [compound][group]; DIFFFRACT [compound][compound][group]. */
#pragma pack(push, 1)
typedef struct
{
	int NSG;
	double *PCA;
	double *PCB;
	double *FRACT;
	double *DIVISION;
	double *DIFFFRACT;
} TPPR78GroupsData;
#pragma pack(pop)

/* aNUI: group counts [compound][group]; aAI, aBI: group interaction parameters A and B
   [group][group] (MPa). Fills: NSG = group count; PCA = A; PCB = B; FRACT = each compound's
   group fractions (count / compound's total count); DIVISION = B/A - 1 (the exponent of
   298.15/T in the PPR78 k_ij), 0 where A is 0; DIFFFRACT[i][j][k] = FRACT[i][k] - FRACT[j][k].
   Returns 1 on success, 0 on missing arrays or a compound without groups. */
int ConvertPPR78GroupData(int aCompoundNumber, int aSubGroupNumber, const double *aNUI,
	const double *aAI, const double *aBI, TPPR78GroupsData *aPPR78GroupsData)
{
	int nc = aCompoundNumber, ng = aSubGroupNumber;
	TPPR78GroupsData *g = aPPR78GroupsData;

	if (nc <= 0 || ng <= 0 || aNUI == NULL || aAI == NULL || aBI == NULL || g == NULL
		|| g->PCA == NULL || g->PCB == NULL || g->FRACT == NULL || g->DIVISION == NULL || g->DIFFFRACT == NULL)
		return 0;

	g->NSG = ng;

	for (int k = 0; k < ng; ++k)
		for (int l = 0; l < ng; ++l)
		{
			double a = aAI[k * ng + l], b = aBI[k * ng + l];
			g->PCA[k * ng + l] = a;
			g->PCB[k * ng + l] = b;
			g->DIVISION[k * ng + l] = (a != 0.0) ? b / a - 1.0 : 0.0;
		}

	for (int i = 0; i < nc; ++i)
	{
		double total = 0.0;
		for (int k = 0; k < ng; ++k)
			total += aNUI[i * ng + k];
		if (total <= 0.0)
			return 0;
		for (int k = 0; k < ng; ++k)
			g->FRACT[i * ng + k] = aNUI[i * ng + k] / total;
	}

	for (int i = 0; i < nc; ++i)
		for (int j = 0; j < nc; ++j)
			for (int k = 0; k < ng; ++k)
				g->DIFFFRACT[(i * nc + j) * ng + k] = g->FRACT[i * ng + k] - g->FRACT[j * ng + k];

	return 1;
}

/* The computations below are not available in this stand-in: arguments ignored, STUB_ERROR returned. */
#define NOT_AVAILABLE(name) int name(void) { return STUB_ERROR; }

NOT_AVAILABLE(MolecularWeight)
NOT_AVAILABLE(GasDensity_PPR78)
NOT_AVAILABLE(LiquidDensity_PPR78)
NOT_AVAILABLE(GasSpecificHeat_PPR78)
NOT_AVAILABLE(GasMolarEnthalpy_PPR78)
NOT_AVAILABLE(LiquidMolarEnthalpy_PPR78)
NOT_AVAILABLE(GasMolarFreeEnthalpy_PPR78)
NOT_AVAILABLE(LiquidMolarFreeEnthalpy_PPR78)
NOT_AVAILABLE(GasMolarEntropy_PPR78)
NOT_AVAILABLE(LiquidMolarEntropy_PPR78)
NOT_AVAILABLE(GasDynamicViscosity_PPR78)
NOT_AVAILABLE(GasThermalConductivity_PPR78)
NOT_AVAILABLE(GasMolarEnthalpy_Derivatives_PPR78)
NOT_AVAILABLE(LiquidMolarEnthalpy_Derivatives_PPR78)
NOT_AVAILABLE(GasMolarEntropy_Derivatives_PPR78)
NOT_AVAILABLE(LiquidMolarEntropy_Derivatives_PPR78)
NOT_AVAILABLE(GasPhi_Derivatives_PPR78)
NOT_AVAILABLE(LiquidPhi_Derivatives_PPR78)
NOT_AVAILABLE(FlashLLatTP)
NOT_AVAILABLE(FlashLVatTP)
NOT_AVAILABLE(FlashLVatHP)
NOT_AVAILABLE(FlashLVatSP)
NOT_AVAILABLE(FlashLVatWT)
NOT_AVAILABLE(FlashLVatWP)
NOT_AVAILABLE(FlashLLVatTP)
NOT_AVAILABLE(FlashLLVatHP)
NOT_AVAILABLE(FlashLLVatSP)
NOT_AVAILABLE(FlashLLVatWT)
NOT_AVAILABLE(FlashLLVatWP)
NOT_AVAILABLE(GasN)
NOT_AVAILABLE(WetGasComposition)
NOT_AVAILABLE(Humidity)
NOT_AVAILABLE(CriticalPoint)
NOT_AVAILABLE(PhaseEnvelope)
NOT_AVAILABLE(WaterDewTemperature)
NOT_AVAILABLE(WaterDewPressure)
NOT_AVAILABLE(HydrateLine)
NOT_AVAILABLE(WaterDewLine)
