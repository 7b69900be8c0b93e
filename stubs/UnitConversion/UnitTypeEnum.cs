// Stand-in for the outside UnitConversion library: the kinds of quantity a UnitConvert control holds.
namespace UnitConversion
{
    public enum UnitTypeEnum
    {
        TypeTemperature,
        TypePressure,
        TypeAbsPressure,
        TypePercent,
        TypePower,
        TypeFlowRate,
        TypeEntropy,
        TypeDensity,
        TypeSpeedOfSound,
        TypeEnthalpy,
        TypeViscosity,
        TypeThermalConductivity
    }
}
