// Stand-in for the outside CALVITORStreamCommon library: a temperature-dependent property
// correlation of one compound, with the members SFAPPR78StreamWrapper.BuildPPR78Data reads.
using System;

namespace CALVITORStreamCommon
{
	public class CALVITORStreamTDependentProperty
	{
		public Int32 CorrelationID { get; set; }
		public Int32 NumberOfCoefficients { get; set; }
		public Double[] CorrelationCoefficients { get; set; }
		public Double MinimumTemperature { get; set; }
		public Double MaximumTemperature { get; set; }
	}
}
