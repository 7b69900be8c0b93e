/*
 * Tests that SFAPPR78StreamWrapper.BuildPPR78Data turns three compounds' group decompositions,
 * properties and correlations into thermodynamic data, which is read back from the private
 * _ppr78Data field by reflection. One test reads values through raw pointers and checks that
 * FixWaterHydrocarbonModelFlag changes the stored flag afterwards. The other checks the error
 * messages for H2S and for an empty decomposition.
 */
using System;
using System.Reflection;
using CALVITORStreamCommon;
using PelteTia;
using Xunit;

namespace PelteTia.Tests
{
	public class BuildPPR78DataTests
	{
		// Methane, ethane, CO2: Tc (K), Pc (Pa), acentric factor, molecular weight.
		private static readonly Double[,] Properties =
		{
			{ 190.56, 4.599e6, 0.011, 16.043 },
			{ 305.32, 4.872e6, 0.099, 30.069 },
			{ 304.13, 7.377e6, 0.224, 44.010 },
		};

		/// <summary>
		/// Each compound gets a real correlation in column 0 (ID 100+i, first coefficient 1+i, TMax
		/// 1000+i) and an empty one in column 1 (ID 7, no coefficients).
		/// </summary>
		private static CALVITORStreamTDependentProperty[,] Correlations()
		{
			var correlations = new CALVITORStreamTDependentProperty[3, 2];
			for (var i = 0; i < 3; ++i)
			{
				correlations[i, 0] = new CALVITORStreamTDependentProperty
				{
					CorrelationID = 100 + i, NumberOfCoefficients = 3,
					CorrelationCoefficients = new[] { 1.0 + i, 2.0, 3.0 }, MinimumTemperature = 200.0, MaximumTemperature = 1000.0 + i,
				};
				correlations[i, 1] = new CALVITORStreamTDependentProperty { CorrelationID = 7, CorrelationCoefficients = new Double[0] };
			}
			return correlations;
		}

		private static void Build(SFAPPR78StreamWrapper wrapper, String[] decompositions)
		{
			// The asserts below expect the true argument in WaterHCData.IsWaterHC and 100 in
			// IterationMaximumNumber.
			wrapper.BuildPPR78Data(3, decompositions, Properties, Correlations(),
				true, 1.0, 2.0, 3.0, 4.0, 5.0, 1e-8, 1e-6, 1e-10, 100, 0.5, 1e-12, 1e-9);
		}

		private static TThermoData Data(SFAPPR78StreamWrapper wrapper)
		{
			return (TThermoData)typeof(SFAPPR78StreamWrapper)
				.GetField("_ppr78Data", BindingFlags.NonPublic | BindingFlags.Instance).GetValue(wrapper);
		}

		[Fact]
		public unsafe void MethaneEthaneCO2_FillsTheData()
		{
			using (var wrapper = new SFAPPR78StreamWrapper())
			{
				Build(wrapper, new[] { "CH4", "C2H6", "CO2" });
				TThermoData data = Data(wrapper);

				Assert.Equal(3, data.CompoundNumber);
				TPPR78GroupsData groups = data.ModelData->GroupsData;
				Assert.Equal(3, groups.NSG);
				Assert.Equal(137.3, ((Double*)groups.PCA)[0 * 3 + 2]);   // CH4-CO2 A (MPa)
				Assert.Equal(1.0, ((Double*)groups.FRACT)[1 * 3 + 1]);   // ethane is all C2H6

				// T_Pur holds the Properties rows flattened, four per compound, so [1*4+1] is
				// ethane's Pc.
				Assert.Equal(4.872e6, ((Double*)data.PurData.T_Pur)[1 * 4 + 1]);
				CompoundCorrelation* correlations = (CompoundCorrelation*)data.PurData.Correlations;
				// Correlations are laid out two per compound, so index 4 is CO2's first (ID 102,
				// first coefficient 3.0, TMax 1002) and index 5 is its empty one.
				Assert.Equal(102, correlations[4].CorrelationID);
				Assert.Equal(3, correlations[4].CoefficientNumber);
				Assert.Equal(3.0, ((Double*)correlations[4].CorrelationCoefficients)[0]);
				Assert.Equal(1002.0, correlations[4].TMax);
				Assert.Equal(IntPtr.Zero, correlations[5].CorrelationCoefficients);

				Assert.True(data.WaterHCData.IsWaterHC);
				Assert.Equal(100, data.NumericalsData.IterationMaximumNumber);

				wrapper.FixWaterHydrocarbonModelFlag(false);
				Assert.False(Data(wrapper).WaterHCData.IsWaterHC);
			}
		}

		[Fact]
		public void GroupMissingFromTheModel_Fails()
		{
			using (var wrapper = new SFAPPR78StreamWrapper())
			{
				var error = Assert.Throws<Exception>(() => Build(wrapper, new[] { "CH4", "C2H6", "H2S" }));
				Assert.Equal("BuildPPR78Data call failed: QueryParametersLite call failed.", error.Message);

				// A compound given no groups at all: the group conversion reports a failure.
				error = Assert.Throws<Exception>(() => Build(wrapper, new[] { "CH4", "C2H6", "" }));
				Assert.Equal("BuildPPR78Data call failed: ConvertPPR78GroupData call failed: it returned false.", error.Message);
			}
		}
	}
}
