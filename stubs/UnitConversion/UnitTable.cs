// Stand-in for the outside UnitConversion library: the unit names each UnitTypeEnum accepts and
// their factors to one base unit per type. Names compare case-insensitively, ignoring spaces,
// "°" and "deg", and reading the superscripts ² and ³ as 2 and 3 (so "deg F", "° F" and "°F" are one unit,
// and so are "ft³" and "ft3").
using System;
using System.Collections.Generic;
using System.Text;

namespace UnitConversion
{
    internal sealed class UnitDef
    {
        public readonly string Name;
        public readonly double Factor;   // base = value * Factor + Offset
        public readonly double Offset;
        public readonly bool Gauge;      // pressure: relative to the atmospheric pressure
        public readonly bool Mass;       // flow rate: mass flow (lb/hr base), else standard volume (scf/hr base)

        public UnitDef(string name, double factor, double offset = 0, bool gauge = false, bool mass = false)
        {
            Name = name;
            Factor = factor;
            Offset = offset;
            Gauge = gauge;
            Mass = mass;
        }
    }

    internal static class UnitTable
    {
        private const double FtPerM = 1 / 0.3048;
        private const double Ft3PerM3 = FtPerM * FtPerM * FtPerM;
        private const double LbPerKg = 1 / 0.45359237;
        private const double PsiPerKPa = 1 / 6.894757293168;
        private const double KJPerBtu = 1.05505585262;

        private static readonly Dictionary<UnitTypeEnum, UnitDef[]> Units = new Dictionary<UnitTypeEnum, UnitDef[]>
        {
            // Base: K.
            { UnitTypeEnum.TypeTemperature, new[] {
                new UnitDef("° F", 5.0 / 9.0, 459.67 * 5.0 / 9.0),
                new UnitDef("° C", 1, 273.15),
                new UnitDef("K", 1),
                new UnitDef("R", 5.0 / 9.0) } },
            // Base: psia. Gauge units add the control's AtmPressure (psiA).
            { UnitTypeEnum.TypePressure, PressureUnits() },
            { UnitTypeEnum.TypeAbsPressure, PressureUnits() },
            { UnitTypeEnum.TypePercent, new[] { new UnitDef("%", 1) } },
            // Base: W.
            { UnitTypeEnum.TypePower, new[] {
                new UnitDef("HP", 745.69987158227),
                new UnitDef("kW", 1000),
                new UnitDef("W", 1) } },
            // Base: standard ft³/hr for volumes, lb/hr for masses; the two meet through
            // MoleWeight and the standard molar volume at the control's base conditions.
            { UnitTypeEnum.TypeFlowRate, new[] {
                new UnitDef("MMscfd", 1e6 / 24),
                new UnitDef("Mscfd", 1e3 / 24),
                new UnitDef("scfd", 1.0 / 24),
                new UnitDef("scfh", 1),
                new UnitDef("scfm", 60),
                new UnitDef("MMSCMD", 1e6 * Ft3PerM3 / 24),
                new UnitDef("Sm³/d", Ft3PerM3 / 24),
                new UnitDef("Sm³/hr", Ft3PerM3),
                new UnitDef("Nm³/hr", Ft3PerM3),
                new UnitDef("lb/hr", 1, mass: true),
                new UnitDef("lb/s", 3600, mass: true),
                new UnitDef("lb/d", 1.0 / 24, mass: true),
                new UnitDef("kg/hr", LbPerKg, mass: true),
                new UnitDef("kg/s", LbPerKg * 3600, mass: true),
                new UnitDef("tonne/hr", LbPerKg * 1000, mass: true),
                new UnitDef("tonne/d", LbPerKg * 1000 / 24, mass: true) } },
            // Base: kJ/kg-K (international-table calorie and BTU).
            { UnitTypeEnum.TypeEntropy, new[] {
                new UnitDef("CAL/G-K", 4.1868),
                new UnitDef("BTU/lb-°F", 4.1868),
                new UnitDef("kJ/kg-K", 1),
                new UnitDef("J/kg-K", 0.001) } },
            // Base: kg/m³.
            { UnitTypeEnum.TypeDensity, new[] {
                new UnitDef("g/cm³", 1000),
                new UnitDef("lb/ft³", Ft3PerM3 / LbPerKg),
                new UnitDef("kg/m³", 1) } },
            // Base: m/s.
            { UnitTypeEnum.TypeSpeedOfSound, new[] {
                new UnitDef("M/S", 1),
                new UnitDef("ft/s", 0.3048) } },
            // Base: kJ/kg.
            { UnitTypeEnum.TypeEnthalpy, new[] {
                new UnitDef("CAL/G", 4.1868),
                new UnitDef("BTU/lb", KJPerBtu * LbPerKg),
                new UnitDef("kJ/kg", 1),
                new UnitDef("J/kg", 0.001) } },
            // Base: Pa-s.
            { UnitTypeEnum.TypeViscosity, new[] {
                new UnitDef("PA-S", 1),
                new UnitDef("cP", 0.001),
                new UnitDef("lb/ft-s", FtPerM / LbPerKg),
                new UnitDef("lb/ft-hr", FtPerM / LbPerKg / 3600) } },
            // Base: W/m-K.
            { UnitTypeEnum.TypeThermalConductivity, new[] {
                new UnitDef("W/m-K", 1),
                new UnitDef("BTU/hr-ft-°F", KJPerBtu * 1000 / 3600 * FtPerM * 1.8) } },
        };

        private static UnitDef[] PressureUnits()
        {
            return new[]
            {
                new UnitDef("psiG", 1, gauge: true),
                new UnitDef("kPaG", PsiPerKPa, gauge: true),
                new UnitDef("barG", PsiPerKPa * 100, gauge: true),
                new UnitDef("kg/cm²G", PsiPerKPa * 98.0665, gauge: true),
                new UnitDef("MPaG", PsiPerKPa * 1000, gauge: true),
                new UnitDef("psiA", 1),
                new UnitDef("kPaA", PsiPerKPa),
                new UnitDef("barA", PsiPerKPa * 100),
                new UnitDef("atm", PsiPerKPa * 101.325),
                new UnitDef("kg/cm²A", PsiPerKPa * 98.0665),
                new UnitDef("MPaA", PsiPerKPa * 1000),
            };
        }

        /// <summary>The unit of that type with that name; ArgumentException naming it when there is none.</summary>
        public static UnitDef Find(UnitTypeEnum type, string name)
        {
            UnitDef unit = TryFind(type, name);
            if (unit == null)
                throw new ArgumentException("Unknown unit \"" + name + "\" for " + type + ".", nameof(name));
            return unit;
        }

        public static UnitDef TryFind(UnitTypeEnum type, string name)
        {
            UnitDef[] units;
            if (name == null || !Units.TryGetValue(type, out units)) return null;
            string key = Normalize(name);
            foreach (UnitDef unit in units)
                if (Normalize(unit.Name) == key) return unit;
            return null;
        }

        private static string Normalize(string name)
        {
            var sb = new StringBuilder();
            foreach (char c in name.ToUpperInvariant())
            {
                if (c == ' ' || c == '°' || c == 'º') continue;
                sb.Append(c == '²' ? '2' : c == '³' ? '3' : c);
            }
            return sb.Replace("DEG", "").ToString();
        }
    }
}
