// Plain stand-in for the outside SFAStreamCalculator thermodynamics calculation server.
// Every number comes from the composition, temperature (K) and pressure (atm) given to it, through
// the textbook model in Thermodynamics.cs: a Peng-Robinson TP flash (Wilson start values,
// tangent-plane stability test, Rachford-Rice with successive substitution on fugacities),
// departure functions for the gas properties, and bubble/dew-point tracing for the phase envelope.
// Composition convention of the callers: the compound list is always water first, then the dry
// IDs; wet amounts are water first, dry amounts one per dry ID; amounts are normalized.
using System;
using System.Collections.Generic;

namespace SFAStreamCalculator
{
    /// <summary>Numerical settings of a calculator.</summary>
    public sealed class StreamNumericalParameters
    {
        /// <summary>Flash tolerance on the change of ln K between iterations.</summary>
        public double ConvergenceCriterion { get; set; } = 1e-9;

        /// <summary>Stored only.</summary>
        public double NormalizationThreshold { get; set; }

        internal StreamNumericalParameters Copy() => (StreamNumericalParameters)MemberwiseClone();
    }

    /// <summary>A gas stream: composition, conditions, TP flash and the properties of its vapour.</summary>
    public class SFAStreamCalculator
    {
        private StreamCompound[] compounds = new StreamCompound[0];  // water first
        private int[] dryIndex = new int[0];                         // dry ID position -> compound index (-1: blank ID)
        private double[] feed;                                       // feed mole fractions, null until set
        private double flashT, flashP, beta;                         // state of the last flash (K, Pa)
        private double[] vapour;                                     // vapour mole fractions, null when none
        private Phase gas;                                           // vapour phase of the last flash

        public SFAStreamCalculator()
        {
            NumericalParameters = new StreamNumericalParameters();
        }

        public StreamNumericalParameters NumericalParameters { get; private set; }

        public double CalculationTemperature { get; set; } = Thermo.T0;   // K
        public double CalculationPressure { get; set; } = 1.0;            // atm (absolute)
        public double CalculationFlowrate { get; set; }                   // kgmol/hr
        public bool FlashIsLLV { get; set; }                              // stored only: the flash is vapour-liquid

        /// <summary>Compounds, water first, in the order of the amount arrays.</summary>
        public List<StreamCompound> Compounds => new List<StreamCompound>(compounds);

        /// <summary>Vapour mole fraction of the feed after the last flash (0 = all liquid).</summary>
        public double VaporRatio => vapour == null ? 0 : beta;

        /// <summary>Liquid mole percent of the feed after the last flash.</summary>
        public double LiquidDropOut => vapour == null ? 100 : (1 - beta) * 100;

        /// <summary>Feed composition, mol %, water first.</summary>
        public double[] WetCompoundAmounts => Percent(feed);

        /// <summary>Vapour composition after the last flash, mol %, water first (zeros when there is none).</summary>
        public double[] GasAmounts => Percent(vapour);

        public void SetDryCompoundIDs(string[] ids)
        {
            if (ids == null) throw new ArgumentNullException(nameof(ids));
            var list = new List<StreamCompound> { Thermo.Find(Thermo.Water) };
            dryIndex = new int[ids.Length];
            for (int k = 0; k < ids.Length; k++)
            {
                if (string.IsNullOrWhiteSpace(ids[k])) { dryIndex[k] = -1; continue; }
                var compound = Thermo.Find(ids[k]);
                int index = list.IndexOf(compound);
                if (index < 0) { list.Add(compound); index = list.Count - 1; }
                dryIndex[k] = index;
            }
            compounds = list.ToArray();
            feed = null;
            ClearFlash();
        }

        /// <summary>One amount per dry ID (any scale); water is set to 0.</summary>
        public void SetDryCompoundAmounts(double[] amounts) => SetAmounts(0, amounts, 0);

        /// <summary>Water's amount first, then one per dry ID (any scale).</summary>
        public void SetWetCompoundAmounts(double[] amounts) =>
            SetAmounts(amounts != null && amounts.Length > 0 ? amounts[0] : 0, amounts, 1);

        private void SetAmounts(double water, double[] amounts, int offset)
        {
            if (amounts == null) throw new ArgumentNullException(nameof(amounts));
            if (compounds.Length == 0) throw new InvalidOperationException("SetDryCompoundIDs must be called before the amounts are set.");
            var z = new double[compounds.Length];
            z[0] = water;
            for (int k = 0; k < dryIndex.Length; k++)
                if (dryIndex[k] >= 0 && k + offset < amounts.Length) z[dryIndex[k]] += amounts[k + offset];
            double sum = 0;
            foreach (var v in z)
            {
                if (double.IsNaN(v) || v < 0) throw new ArgumentException("Compound amounts must be zero or positive numbers.");
                sum += v;
            }
            if (sum <= 0) throw new ArgumentException("Compound amounts sum to zero.");
            feed = Thermo.Normalize(z);
            ClearFlash();
        }

        /// <summary>Sets water so that its partial pressure is the given percentage of its saturation pressure.</summary>
        public void SetRelativeHumidity(double temperatureK, double pressureAtm, float relativeHumidityPercent)
        {
            RequireFeed();
            if (relativeHumidityPercent < 0) throw new ArgumentException("Relative humidity cannot be negative.");
            double yWater = relativeHumidityPercent / 100.0 * WaterSaturationPressure(temperatureK) / (pressureAtm * Thermo.Atm);
            if (!(yWater < 1)) throw new InvalidOperationException("The gas cannot hold that much water at these conditions.");
            double dry = 1 - feed[0];
            if (dry <= 0) throw new InvalidOperationException("The stream has no dry gas to humidify.");
            var z = new double[feed.Length];
            z[0] = yWater;
            for (int i = 1; i < z.Length; i++) z[i] = feed[i] / dry * (1 - yWater);
            feed = z;
            ClearFlash();
        }

        /// <summary>Molecular weight of the feed, g/mol.</summary>
        public double GlobalMolecularWeight()
        {
            RequireFeed();
            return Thermo.MolecularWeight(compounds, feed);
        }

        /// <summary>Molecular weight of the vapour of the last flash, g/mol (0 when there is none).</summary>
        public double GasMolecularWeight() => vapour == null ? 0 : Thermo.MolecularWeight(compounds, vapour);

        /// <summary>Two-phase (vapour-liquid) flash of the feed at CalculationTemperature and CalculationPressure.</summary>
        public void TPFlash()
        {
            RequireFeed();
            double t = CalculationTemperature, p = CalculationPressure * Thermo.Atm;
            if (!(t > 0) || !(p > 0)) throw new ArgumentException("Temperature and pressure must be positive.");
            ClearFlash();
            double[] x, y;
            beta = Flash(feed, t, p, out x, out y);
            flashT = t;
            flashP = p;
            if (beta > 0)
            {
                vapour = y;
                gas = new PengRobinson(compounds, t).Evaluate(y, p, Root.MinGibbs);
            }
        }

        // ---- Vapour properties of the last flash (0 when there is no vapour) ----

        public double GasCompressibilityFactor() => gas == null ? 0 : gas.Z;
        public double GasSpecificGravity() => GasMolecularWeight() / 28.9647;   // over air
        public double GasCpCvRatio() => gas == null ? 0 : gas.Cp / gas.Cv;
        public double GasIsobaricSpecificHeat() => PerGram(gas?.Cp);              // cal/g-K
        public double GasIsochoricSpecificHeat() => PerGram(gas?.Cv);             // cal/g-K
        public double GasMassEnthalpy() => PerGram(gas?.Enthalpy);                // cal/g; ideal gas at 298.15 K is 0
        public double GasMassEntropy() => PerGram(gas?.Entropy);                  // cal/g-K; ideal gas at 298.15 K, 1 atm is 0
        public double GasDensity() => gas == null ? 0 : GasMolecularWeight() / gas.V * 1e-6;   // g/cm3

        public double GasSoundSpeed() =>                                          // m/s
            gas == null ? 0 : Math.Sqrt(-gas.V * gas.V * gas.DPdV * gas.Cp / gas.Cv / (GasMolecularWeight() * 1e-3));

        public double GasDynamicViscosity() =>                                    // Pa·s
            gas == null ? 0 : Thermo.Viscosity(compounds, vapour, flashT, gas.V);

        public double GasThermalConductivity() =>                                 // W/m-K
            gas == null ? 0 : Thermo.ThermalConductivity(compounds, vapour, flashT, gas.V);

        private double PerGram(double? molar) => molar == null ? 0 : molar.Value / GasMolecularWeight() / Thermo.Calorie;

        /// <summary>
        /// Isentropic exponent n of the vapour for compression from the last flash state to
        /// pressureAtm: T2/T1 = (P2/P1)^((n-1)/n) with T2 at equal entropy (Cp/Cv when P2 = P1).
        /// </summary>
        public double GasN(double pressureAtm)
        {
            if (gas == null) throw new InvalidOperationException("The last flash left no vapour.");
            double p2 = pressureAtm * Thermo.Atm;
            if (!(p2 > 0)) throw new ArgumentException("Pressure must be positive.");
            double pressureLog = Math.Log(p2 / flashP);
            if (Math.Abs(pressureLog) < 1e-6) return GasCpCvRatio();
            double t2 = flashT * Math.Exp(pressureLog * 0.3 / 1.3);
            for (int iteration = 0; ; iteration++)
            {
                var ph = new PengRobinson(compounds, t2).Evaluate(vapour, p2, Root.MinGibbs);
                double step = (ph.Entropy - gas.Entropy) * t2 / ph.Cp;
                t2 = Math.Max(t2 - step, t2 / 2);
                if (Math.Abs(step) < 1e-7 * t2) break;
                if (iteration > 100) throw new InvalidOperationException("Isentropic temperature did not converge.");
            }
            double exponent = Math.Log(t2 / flashT) / pressureLog;   // (n - 1) / n
            return 1 / (1 - exponent);
        }

        /// <summary>
        /// The mix of this stream and another (flows CalculationFlowrate, kgmol/hr) at the given
        /// pressure: union of the compounds, flow-weighted amounts, temperature from the molar
        /// enthalpy balance, flows summed. The mix is not flashed.
        /// </summary>
        public SFAStreamCalculator MixedWith(SFAStreamCalculator other, double pressureAtm)
        {
            if (other == null) throw new ArgumentNullException(nameof(other));
            RequireFeed();
            other.RequireFeed();
            double f1 = CalculationFlowrate, f2 = other.CalculationFlowrate;
            if (!(f1 >= 0 && f2 >= 0 && f1 + f2 > 0)) throw new ArgumentException("Flowrates must be positive.");

            var ids = new List<string>();
            foreach (var stream in new[] { this, other })
                for (int i = 1; i < stream.compounds.Length; i++)
                    if (!ids.Contains(stream.compounds[i].CASRegistryNumber)) ids.Add(stream.compounds[i].CASRegistryNumber);

            var mix = new SFAStreamCalculator { NumericalParameters = NumericalParameters.Copy(), FlashIsLLV = FlashIsLLV };
            mix.SetDryCompoundIDs(ids.ToArray());
            var z = new double[mix.compounds.Length];
            foreach (var stream in new[] { this, other })
            {
                double flow = stream == this ? f1 : f2;
                for (int i = 0; i < stream.compounds.Length; i++)
                    z[Array.IndexOf(mix.compounds, stream.compounds[i])] += flow * stream.feed[i];
            }
            mix.feed = Thermo.Normalize(z);
            mix.CalculationPressure = pressureAtm;
            mix.CalculationFlowrate = f1 + f2;

            double h = (f1 * TotalEnthalpy() + f2 * other.TotalEnthalpy()) / (f1 + f2);
            double t = (f1 * CalculationTemperature + f2 * other.CalculationTemperature) / (f1 + f2);
            for (int iteration = 0; ; iteration++)
            {
                mix.CalculationTemperature = t;
                double hMix = mix.TotalEnthalpy();
                mix.CalculationTemperature = t + 0.01;
                double slope = (mix.TotalEnthalpy() - hMix) / 0.01;
                double step = Math.Max(-50, Math.Min(50, (h - hMix) / slope));
                t = Math.Max(t + step, t / 2);
                if (Math.Abs(step) < 1e-6) break;
                if (iteration > 100) throw new InvalidOperationException("Mixing temperature did not converge.");
            }
            mix.CalculationTemperature = t;
            return mix;
        }

        /// <summary>A deep copy.</summary>
        public SFAStreamCalculator Clone()
        {
            var copy = (SFAStreamCalculator)MemberwiseClone();
            copy.NumericalParameters = NumericalParameters.Copy();
            copy.compounds = (StreamCompound[])compounds.Clone();
            copy.dryIndex = (int[])dryIndex.Clone();
            copy.feed = (double[])feed?.Clone();
            copy.vapour = (double[])vapour?.Clone();
            copy.gas = gas;   // never changed after a flash
            return copy;
        }

        /// <summary>
        /// Bubble and dew curves of the feed, traced from 1 atm (or the first pressure where the
        /// curve is found) upward until the calculation stops converging (near the critical
        /// region). Temperatures K, pressures atm.
        /// </summary>
        public void PhaseEnvelope(out double[] bubbleTemperaturesK, out double[] bubblePressuresAtm,
            out double[] dewTemperaturesK, out double[] dewPressuresAtm)
        {
            RequireFeed();
            TraceSaturationCurve(true, out bubbleTemperaturesK, out bubblePressuresAtm);
            TraceSaturationCurve(false, out dewTemperaturesK, out dewPressuresAtm);
        }

        // ---- Internals ----

        private void RequireFeed()
        {
            if (feed == null) throw new InvalidOperationException("Compound IDs and amounts have not been set.");
        }

        private void ClearFlash()
        {
            beta = 0;
            vapour = null;
            gas = null;
        }

        private double[] Percent(double[] fractions)
        {
            var result = new double[compounds.Length];
            if (fractions != null)
                for (int i = 0; i < result.Length; i++) result[i] = fractions[i] * 100;
            return result;
        }

        private double Tolerance => Math.Max(NumericalParameters.ConvergenceCriterion, 1e-13);

        /// <summary>Vapour fraction of a TP flash; x, y the liquid and vapour compositions (null for an absent phase).</summary>
        private double Flash(double[] z, double t, double p, out double[] x, out double[] y)
        {
            var eos = new PengRobinson(compounds, t);
            var k = StabilityKValues(eos, z, p);
            if (k != null)
            {
                double vapourFraction = SuccessiveSubstitution(eos, z, p, k, out x, out y);
                if (vapourFraction > 0 && vapourFraction < 1) return vapourFraction;
            }
            // One phase: vapour when vapour-like or above the pseudo-critical (Kay's rule) temperature.
            double pseudoCriticalT = 0;
            for (int i = 0; i < z.Length; i++) pseudoCriticalT += z[i] * compounds[i].Tc;
            bool isVapour = t > pseudoCriticalT || eos.Evaluate(z, p, Root.MinGibbs).IsVapourLike;
            x = isVapour ? null : z;
            y = isVapour ? z : null;
            return isVapour ? 1 : 0;
        }

        /// <summary>Michelsen's tangent-plane test: K-values to start a flash, or null when the feed is stable.</summary>
        private double[] StabilityKValues(PengRobinson eos, double[] z, double p)
        {
            var feedPhase = eos.Evaluate(z, p, Root.MinGibbs);
            var wilson = Thermo.WilsonK(compounds, feedPhase.T, p);
            double[] best = null;
            double bestSum = 1 + 1e-8;
            for (int trial = 0; trial < 2; trial++)
            {
                bool vapourTrial = trial == 0;
                var w = new double[z.Length];
                for (int i = 0; i < z.Length; i++) w[i] = vapourTrial ? z[i] * wilson[i] : z[i] / wilson[i];
                for (int iteration = 0; iteration < 500; iteration++)
                {
                    var trialPhase = eos.Evaluate(Thermo.Normalize(w), p, Root.MinGibbs);
                    double change = 0;
                    for (int i = 0; i < z.Length; i++)
                    {
                        if (z[i] <= 0) continue;
                        double next = z[i] * Math.Exp(feedPhase.LnPhi[i] - trialPhase.LnPhi[i]);
                        change = Math.Max(change, Math.Abs(Math.Log(next / w[i])));
                        w[i] = next;
                    }
                    if (change < 1e-10) break;
                }
                double sum = 0, distance = 0;
                foreach (var v in w) sum += v;
                var wn = Thermo.Normalize(w);
                for (int i = 0; i < z.Length; i++) distance += Math.Abs(wn[i] - z[i]);
                if (distance < 1e-6 || sum <= bestSum) continue;
                bestSum = sum;
                best = new double[z.Length];
                for (int i = 0; i < z.Length; i++)
                    best[i] = z[i] <= 0 ? wilson[i] : vapourTrial ? wn[i] / z[i] : z[i] / wn[i];
            }
            return best;
        }

        /// <summary>Successive substitution on K = phiL/phiV with Rachford-Rice (negative flash allowed).</summary>
        private double SuccessiveSubstitution(PengRobinson eos, double[] z, double p, double[] k, out double[] x, out double[] y)
        {
            int n = z.Length;
            double vapourFraction = 0.5, error = double.MaxValue;
            x = y = null;
            for (int iteration = 0; iteration < 5000 && error > Tolerance; iteration++)
            {
                vapourFraction = RachfordRice(z, k);
                x = new double[n];
                y = new double[n];
                for (int i = 0; i < n; i++)
                {
                    x[i] = z[i] / (1 + vapourFraction * (k[i] - 1));
                    y[i] = k[i] * x[i];
                }
                x = Thermo.Normalize(x);
                y = Thermo.Normalize(y);
                var liquidPhase = eos.Evaluate(x, p, Root.MinGibbs);
                var vapourPhase = eos.Evaluate(y, p, Root.MinGibbs);
                error = 0;
                for (int i = 0; i < n; i++)
                {
                    double lnK = liquidPhase.LnPhi[i] - vapourPhase.LnPhi[i];
                    if (z[i] > 0) error = Math.Max(error, Math.Abs(lnK - Math.Log(k[i])));
                    k[i] = Math.Exp(lnK);
                }
            }
            if (error > Math.Max(Tolerance, 1e-6)) throw new InvalidOperationException("The flash did not converge.");
            double spread = 0;
            for (int i = 0; i < n; i++) if (z[i] > 0) spread = Math.Max(spread, Math.Abs(Math.Log(k[i])));
            return spread < 1e-4 ? -1 : vapourFraction;   // trivial solution: one phase
        }

        /// <summary>Root of sum z(K-1)/(1+V(K-1)) = 0; 0 when all K &lt;= 1, 1 when all K &gt;= 1.</summary>
        private static double RachfordRice(double[] z, double[] k)
        {
            double kMin = double.MaxValue, kMax = 0;
            for (int i = 0; i < z.Length; i++)
                if (z[i] > 0) { kMin = Math.Min(kMin, k[i]); kMax = Math.Max(kMax, k[i]); }
            if (kMax <= 1) return 0;
            if (kMin >= 1) return 1;
            double lo = 1 / (1 - kMax), hi = 1 / (1 - kMin), v = 0.5;
            for (int iteration = 0; iteration < 200; iteration++)
            {
                double f = 0, df = 0;
                for (int i = 0; i < z.Length; i++)
                {
                    double d = 1 + v * (k[i] - 1);
                    f += z[i] * (k[i] - 1) / d;
                    df -= z[i] * (k[i] - 1) * (k[i] - 1) / (d * d);
                }
                if (f > 0) lo = v; else hi = v;
                double next = v - f / df;
                if (!(next > lo && next < hi)) next = (lo + hi) / 2;
                if (Math.Abs(next - v) < 1e-15) return next;
                v = next;
            }
            return v;
        }

        /// <summary>Molar enthalpy (J/mol) of the feed flashed at its own conditions.</summary>
        private double TotalEnthalpy()
        {
            double t = CalculationTemperature, p = CalculationPressure * Thermo.Atm;
            double[] x, y;
            double v = Flash(feed, t, p, out x, out y);
            var eos = new PengRobinson(compounds, t);
            double h = 0;
            if (v > 0) h += v * eos.Evaluate(y, p, Root.MinGibbs).Enthalpy;
            if (v < 1) h += (1 - v) * eos.Evaluate(x, p, Root.MinGibbs).Enthalpy;
            return h;
        }

        /// <summary>Saturation pressure of pure water from the equation of state, Pa.</summary>
        private static double WaterSaturationPressure(double t)
        {
            var water = new[] { Thermo.Find(Thermo.Water) };
            if (!(t > 0) || t >= water[0].Tc) throw new ArgumentException("No water saturation pressure at " + t + " K.");
            var eos = new PengRobinson(water, t);
            var pure = new[] { 1.0 };
            double p = water[0].Pc * Math.Exp(5.373 * (1 + water[0].Omega) * (1 - water[0].Tc / t));   // Wilson's estimate
            for (int iteration = 0; iteration < 200; iteration++)
            {
                var liquid = eos.Evaluate(pure, p, Root.Liquid);
                var vapour = eos.Evaluate(pure, p, Root.Vapour);
                if (liquid.Z == vapour.Z)
                {
                    p *= liquid.IsVapourLike ? 1.5 : 0.67;   // one root only: move toward the two-root range
                    continue;
                }
                double step = liquid.LnPhi[0] - vapour.LnPhi[0];
                p *= Math.Exp(step);
                if (Math.Abs(step) < 1e-12) return p;
            }
            throw new InvalidOperationException("Water saturation pressure did not converge.");
        }

        private void TraceSaturationCurve(bool bubble, out double[] temperatures, out double[] pressures)
        {
            var tList = new List<double>();
            var pList = new List<double>();
            double factor = 1.1, pAtm = 1.0, tPrevious = double.NaN;
            double[] kPrevious = null;
            int refinements = 0;
            while (pAtm < 2000)
            {
                double[] k = kPrevious == null ? null : (double[])kPrevious.Clone();
                double t = SaturationTemperature(bubble, pAtm * Thermo.Atm, tPrevious, ref k);
                if (double.IsNaN(t))
                {
                    if (pList.Count > 0)
                    {
                        if (refinements++ >= 4) break;
                        factor = Math.Sqrt(factor);   // closer steps toward the critical region
                        pAtm = pList[pList.Count - 1];
                    }
                    pAtm *= factor;                   // before the curve is found: try a higher pressure
                    continue;
                }
                tList.Add(t);
                pList.Add(pAtm);
                tPrevious = t;
                kPrevious = k;
                pAtm *= factor;
            }
            temperatures = tList.ToArray();
            pressures = pList.ToArray();
        }

        /// <summary>Bubble (sum zK = 1) or dew (sum z/K = 1) temperature at p, or NaN.</summary>
        private double SaturationTemperature(bool bubble, double p, double tStart, ref double[] k)
        {
            if (double.IsNaN(tStart)) tStart = WilsonSaturationTemperature(bubble, p);
            // Walk from the start in 2 K steps until the sign changes, then bisect.
            double f = SaturationFunction(bubble, tStart, p, ref k);
            if (double.IsNaN(f)) return double.NaN;
            double step = f < 0 ? 2 : -2, t = tStart;
            for (int steps = 0; ; steps++)
            {
                if (steps > 150 || t + step < 20) return double.NaN;
                double next = SaturationFunction(bubble, t + step, p, ref k);
                if (double.IsNaN(next)) return double.NaN;
                if ((next > 0) != (f > 0)) break;
                t += step;
                f = next;
            }
            // The root lies between t and t + step; the function rises with temperature.
            double tLow = Math.Min(t, t + step), tHigh = Math.Max(t, t + step);
            while (tHigh - tLow > 1e-3)
            {
                double tMid = (tLow + tHigh) / 2;
                f = SaturationFunction(bubble, tMid, p, ref k);
                if (double.IsNaN(f)) return double.NaN;
                if (f < 0) tLow = tMid; else tHigh = tMid;
            }
            return (tLow + tHigh) / 2;
        }

        /// <summary>Bubble or dew temperature from Wilson's K-values (a start for the walk).</summary>
        private double WilsonSaturationTemperature(bool bubble, double p)
        {
            double tLow = 20, tHigh = 2000;
            while (tHigh - tLow > 0.01)
            {
                double t = (tLow + tHigh) / 2, sum = 0;
                var k = Thermo.WilsonK(compounds, t, p);
                for (int i = 0; i < feed.Length; i++) sum += bubble ? feed[i] * k[i] : feed[i] / k[i];
                if (bubble == (sum > 1)) tHigh = t; else tLow = t;
            }
            return (tLow + tHigh) / 2;
        }

        /// <summary>
        /// ln(sum zK) for a bubble point or -ln(sum z/K) for a dew point at (t, p), with K from the
        /// fugacities of the feed and its incipient phase; both rise with t. NaN when the incipient
        /// phase does not converge or is the feed phase itself (trivial solution near the critical
        /// region).
        /// </summary>
        private double SaturationFunction(bool bubble, double t, double p, ref double[] k)
        {
            var eos = new PengRobinson(compounds, t);
            if (k == null) k = Thermo.WilsonK(compounds, t, p);
            var fixedPhase = eos.Evaluate(feed, p, bubble ? Root.Liquid : Root.Vapour);
            int n = feed.Length;
            double sum = 0, error = double.MaxValue;
            var w = new double[n];
            Phase incipient = null;
            for (int iteration = 0; iteration < 500 && error > 1e-10; iteration++)
            {
                sum = 0;
                for (int i = 0; i < n; i++) { w[i] = bubble ? feed[i] * k[i] : feed[i] / k[i]; sum += w[i]; }
                if (!(sum > 0) || double.IsInfinity(sum)) { k = null; return double.NaN; }
                incipient = eos.Evaluate(Thermo.Normalize(w), p, bubble ? Root.Vapour : Root.Liquid);
                error = 0;
                for (int i = 0; i < n; i++)
                {
                    double lnK = bubble ? fixedPhase.LnPhi[i] - incipient.LnPhi[i] : incipient.LnPhi[i] - fixedPhase.LnPhi[i];
                    if (feed[i] > 0) error = Math.Max(error, Math.Abs(lnK - Math.Log(k[i])));
                    k[i] = Math.Exp(lnK);
                }
            }
            var wn = Thermo.Normalize(w);
            double distance = 0;
            for (int i = 0; i < n; i++) distance += Math.Abs(wn[i] - feed[i]);
            bool trivial = distance < 1e-3 && Math.Abs(incipient.Z - fixedPhase.Z) < 1e-3 * fixedPhase.Z;
            if (error > 1e-7 || trivial)
            {
                k = null;   // the next call starts again from Wilson's values
                return double.NaN;
            }
            return bubble ? Math.Log(sum) : -Math.Log(sum);
        }
    }
}
