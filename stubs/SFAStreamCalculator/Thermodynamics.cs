// Plain stand-in for the outside thermodynamics calculation server: the textbook model behind
// SFAStreamCalculator.cs. Compound constants (Tc, Pc, omega, Vc, MW, ideal-gas Cp polynomials)
// are textbook table values; the Peng-Robinson (1976) equation of state (Stryjek-Vera alpha for
// water) gives fugacities and departure functions; Chung's dilute-gas viscosity and conductivity
// with Wilke / Wassiljewa-Mason-Saxena mixing and Jossi-Stiel-Thodos / Stiel-Thodos dense-gas
// corrections give the transport properties. SI units inside: K, Pa, J/mol, m3/mol.
using System;
using System.Collections.Generic;

namespace SFAStreamCalculator
{
    /// <summary>One compound of the table, known by its CAS number.</summary>
    public sealed class StreamCompound
    {
        public string CASRegistryNumber { get; }
        public string Name { get; }

        internal readonly double MolecularWeight, Tc, Pc, Omega, Vc;   // g/mol, K, Pa, acentric factor, cm3/mol
        internal readonly double Dipole, Kappa;                       // debye, Chung's association factor
        private readonly double[] cp;                                 // ideal-gas Cp = A + B T + C T^2 + D T^3, J/mol-K

        internal StreamCompound(string cas, string name, double mw, double tc, double pcBar, double omega,
            double vc, double dipole, double kappa, params double[] cpCoefficients)
        {
            CASRegistryNumber = cas;
            Name = name;
            MolecularWeight = mw;
            Tc = tc;
            Pc = pcBar * 1e5;
            Omega = omega;
            Vc = vc;
            Dipole = dipole;
            Kappa = kappa;
            cp = cpCoefficients;
        }

        internal double Zc => Pc * Vc * 1e-6 / (Thermo.R * Tc);

        internal double IdealCp(double t) => cp[0] + t * (cp[1] + t * (cp[2] + t * cp[3]));

        /// <summary>Ideal-gas enthalpy relative to 298.15 K, J/mol.</summary>
        internal double IdealEnthalpy(double t) => Antiderivative(t) - Antiderivative(Thermo.T0);

        /// <summary>Ideal-gas entropy at 1 atm relative to 298.15 K, J/mol-K.</summary>
        internal double IdealEntropy(double t) =>
            cp[0] * Math.Log(t / Thermo.T0) + cp[1] * (t - Thermo.T0)
            + cp[2] / 2 * (t * t - Thermo.T0 * Thermo.T0) + cp[3] / 3 * (t * t * t - Math.Pow(Thermo.T0, 3));

        private double Antiderivative(double t) =>
            t * (cp[0] + t * (cp[1] / 2 + t * (cp[2] / 3 + t * cp[3] / 4)));
    }

    /// <summary>Which cubic root a phase takes.</summary>
    internal enum Root { MinGibbs, Liquid, Vapour }

    internal static class Thermo
    {
        internal const double R = 8.314462618;      // J/mol-K
        internal const double Atm = 101325.0;       // Pa
        internal const double T0 = 298.15;          // K, reference temperature
        internal const double Calorie = 4.184;      // J

        private static readonly StreamCompound[] Table =
        {
            //                 CAS            name            MW      Tc      Pc bar  omega   Vc     dipole kappa  Cp: A     B           C           D
            new StreamCompound("7732-18-5",   "water",       18.015, 647.10, 220.55, 0.345,  55.9,  1.8, 0.076, 32.243,  1.923e-3,  1.055e-5, -3.596e-9),
            new StreamCompound("74-82-8",     "methane",     16.043, 190.56,  45.99, 0.011,  98.6,  0,   0,     19.251,  5.213e-2,  1.197e-5, -1.132e-8),
            new StreamCompound("74-84-0",     "ethane",      30.070, 305.32,  48.72, 0.099, 145.5,  0,   0,      5.409,  1.781e-1, -6.938e-5,  8.713e-9),
            new StreamCompound("74-98-6",     "propane",     44.097, 369.83,  42.48, 0.152, 200.0,  0,   0,     -4.224,  3.063e-1, -1.586e-4,  3.215e-8),
            new StreamCompound("75-28-5",     "isobutane",   58.123, 407.85,  36.40, 0.186, 262.7,  0,   0,     -1.390,  3.847e-1, -1.846e-4,  2.895e-8),
            new StreamCompound("106-97-8",    "n-butane",    58.123, 425.12,  37.96, 0.200, 255.0,  0,   0,      9.487,  3.313e-1, -1.108e-4, -2.822e-9),
            new StreamCompound("78-78-4",     "isopentane",  72.150, 460.39,  33.81, 0.229, 306.0,  0,   0,     -9.525,  5.066e-1, -2.729e-4,  5.723e-8),
            new StreamCompound("109-66-0",    "n-pentane",   72.150, 469.70,  33.70, 0.252, 313.0,  0,   0,     -3.626,  4.873e-1, -2.580e-4,  5.305e-8),
            new StreamCompound("110-54-3",    "n-hexane",    86.177, 507.60,  30.25, 0.300, 371.0,  0,   0,     -4.413,  5.820e-1, -3.119e-4,  6.494e-8),
            new StreamCompound("142-82-5",    "n-heptane",  100.204, 540.20,  27.40, 0.350, 428.0,  0,   0,     -5.146,  6.762e-1, -3.651e-4,  7.658e-8),
            new StreamCompound("111-65-9",    "n-octane",   114.231, 568.70,  24.90, 0.399, 492.0,  0,   0,     -6.096,  7.712e-1, -4.195e-4,  8.855e-8),
            new StreamCompound("111-84-2",    "n-nonane",   128.258, 594.60,  22.90, 0.445, 548.0,  0,   0,     -8.374,  8.729e-1, -4.823e-4,  1.031e-7),
            new StreamCompound("124-18-5",    "n-decane",   142.285, 617.70,  21.10, 0.489, 603.0,  0,   0,     -7.913,  9.609e-1, -5.288e-4,  1.131e-7),
            new StreamCompound("463-82-1",    "neopentane",  72.150, 433.80,  31.99, 0.196, 303.0,  0,   0,    -16.590,  5.548e-1, -3.306e-4,  7.633e-8),
            new StreamCompound("124-38-9",    "carbon dioxide", 44.010, 304.12, 73.74, 0.225, 94.07, 0,  0,     19.795,  7.344e-2, -5.602e-5,  1.715e-8),
            new StreamCompound("7783-06-4",   "hydrogen sulfide", 34.082, 373.40, 89.63, 0.090, 98.0, 0.9, 0,   31.941,  1.436e-3,  2.432e-5, -1.176e-8),
            new StreamCompound("1333-74-0",   "hydrogen",     2.016,  33.19,  13.13, -0.216, 64.1,  0,   0,     27.143,  9.274e-3, -1.381e-5,  7.645e-9),
            new StreamCompound("7782-44-7",   "oxygen",      31.999, 154.58,  50.43, 0.022,  73.4,  0,   0,     28.106, -3.680e-6,  1.746e-5, -1.065e-8),
            new StreamCompound("7727-37-9",   "nitrogen",    28.014, 126.20,  33.98, 0.037,  90.1,  0,   0,     31.150, -1.357e-2,  2.680e-5, -1.168e-8),
            new StreamCompound("630-08-0",    "carbon monoxide", 28.010, 132.85, 34.94, 0.045, 93.1, 0.1, 0,    30.869, -1.285e-2,  2.789e-5, -1.272e-8),
            new StreamCompound("7440-59-7",   "helium",       4.003,   5.19,   2.27, -0.390, 57.4,  0,   0,     20.786,  0,          0,          0),
            new StreamCompound("7440-37-1",   "argon",       39.948, 150.86,  48.98, -0.002, 74.6,  0,   0,     20.786,  0,          0,          0),
            new StreamCompound("74-85-1",     "ethylene",    28.054, 282.34,  50.41, 0.087, 131.1,  0,   0,      3.806,  1.566e-1, -8.348e-5,  1.755e-8),
            new StreamCompound("115-07-1",    "propylene",   42.081, 364.90,  46.00, 0.144, 181.0,  0.4, 0,      3.710,  2.345e-1, -1.160e-4,  2.205e-8),
            new StreamCompound("71-43-2",     "benzene",     78.114, 562.05,  48.95, 0.210, 256.0,  0,   0,    -33.920,  4.739e-1, -3.017e-4,  7.130e-8),
            new StreamCompound("108-88-3",    "toluene",     92.141, 591.75,  41.08, 0.264, 316.0,  0.4, 0,    -24.350,  5.125e-1, -2.765e-4,  4.911e-8),
            new StreamCompound("110-82-7",    "cyclohexane", 84.161, 553.50,  40.73, 0.211, 308.0,  0,   0,    -54.540,  6.113e-1, -2.523e-4,  1.321e-8),
            new StreamCompound("7664-41-7",   "ammonia",     17.031, 405.40, 113.53, 0.257,  72.5,  1.5, 0,     27.310,  2.383e-2,  1.707e-5, -1.185e-8),
            new StreamCompound("132259-10-0", "air",         28.960, 132.50,  37.70, 0.0,    92.35, 0,   0,     28.110,  1.967e-3,  4.802e-6, -1.966e-9),
            new StreamCompound("7446-09-5",   "sulfur dioxide", 64.064, 430.80, 78.84, 0.245, 122.0, 1.6, 0,    23.852,  6.699e-2, -4.961e-5,  1.328e-8),
            new StreamCompound("67-56-1",     "methanol",    32.042, 512.64,  80.97, 0.565, 118.0,  1.7, 0.215, 21.150,  7.092e-2,  2.587e-5, -2.852e-8),
            new StreamCompound("463-58-1",    "carbonyl sulfide", 60.075, 378.80, 63.49, 0.097, 137.0, 0.7, 0,  23.570,  8.122e-2, -7.131e-5,  2.462e-8),
            new StreamCompound("74-93-1",     "methyl mercaptan", 48.107, 469.95, 72.30, 0.153, 145.0, 1.3, 0,  13.260,  1.457e-1, -8.545e-5,  2.075e-8),
            new StreamCompound("75-08-1",     "ethyl mercaptan", 62.134, 499.15, 54.90, 0.191, 207.0, 1.5, 0,   14.910,  2.351e-1, -1.356e-4,  3.157e-8),
            new StreamCompound("1120-21-4",   "n-undecane", 156.312, 639.00,  19.80, 0.535, 660.0,  0,   0,     -8.395,  1.054,     -5.799e-4,  1.237e-7),
            new StreamCompound("112-40-3",    "n-dodecane", 170.338, 658.00,  18.20, 0.575, 713.0,  0,   0,     -9.328,  1.149,     -6.347e-4,  1.359e-7),
            new StreamCompound("75-15-0",     "carbon disulfide", 76.141, 552.00, 79.00, 0.109, 160.0, 0,  0,    27.440,  8.127e-2, -7.666e-5,  2.673e-8),
        };

        private static readonly Dictionary<string, StreamCompound> ByCas = BuildIndex();

        internal const string Water = "7732-18-5";
        private const string Methane = "74-82-8", CO2 = "124-38-9", H2S = "7783-06-4", N2 = "7727-37-9";
        private static readonly HashSet<string> Hydrocarbons = new HashSet<string>
        {
            "74-82-8", "74-84-0", "74-98-6", "75-28-5", "106-97-8", "78-78-4", "109-66-0", "110-54-3", "142-82-5"
        };

        private static Dictionary<string, StreamCompound> BuildIndex()
        {
            var index = new Dictionary<string, StreamCompound>();
            foreach (var c in Table) index[c.CASRegistryNumber] = c;
            return index;
        }

        internal static StreamCompound Find(string cas)
        {
            StreamCompound c;
            if (cas == null || !ByCas.TryGetValue(cas.Trim(), out c))
                throw new ArgumentException("Unknown compound CAS number '" + cas + "'.", nameof(cas));
            return c;
        }

        /// <summary>Binary interaction parameter: a few textbook Peng-Robinson pairs, else 0.</summary>
        internal static double Kij(string a, string b)
        {
            if (a == b) return 0;
            if (a == Water || b == Water)
            {
                string other = a == Water ? b : a;
                return other == CO2 ? 0.19 : other == H2S ? 0.08 : 0.5;
            }
            if ((a == CO2 && b == H2S) || (a == H2S && b == CO2)) return 0.10;
            if ((a == H2S && b == N2) || (a == N2 && b == H2S)) return 0.17;
            if (a == CO2 || b == CO2) return Pair(a == CO2 ? b : a, 0.10, 0.13);
            if (a == H2S || b == H2S) return Pair(a == H2S ? b : a, 0.08, 0.06);
            if (a == N2 || b == N2) return Pair(a == N2 ? b : a, 0.03, 0.08);
            return 0;
        }

        private static double Pair(string other, double withMethane, double withHeavierHydrocarbon) =>
            other == Methane ? withMethane : Hydrocarbons.Contains(other) ? withHeavierHydrocarbon : 0;

        /// <summary>Wilson's K-value estimate.</summary>
        internal static double[] WilsonK(StreamCompound[] c, double t, double p)
        {
            var k = new double[c.Length];
            for (int i = 0; i < c.Length; i++)
                k[i] = c[i].Pc / p * Math.Exp(5.373 * (1 + c[i].Omega) * (1 - c[i].Tc / t));
            return k;
        }

        internal static double[] Normalize(double[] w)
        {
            double sum = 0;
            foreach (var v in w) sum += v;
            var result = new double[w.Length];
            for (int i = 0; i < w.Length; i++) result[i] = w[i] / sum;
            return result;
        }

        internal static double MolecularWeight(StreamCompound[] c, double[] w)
        {
            double m = 0;
            for (int i = 0; i < c.Length; i++) m += w[i] * c[i].MolecularWeight;
            return m;
        }

        /// <summary>Gas viscosity, Pa·s: Chung dilute gas, Wilke mixing, Jossi-Stiel-Thodos density term.</summary>
        internal static double Viscosity(StreamCompound[] c, double[] y, double t, double v)
        {
            var eta = DiluteViscosities(c, t);
            double dilute = WilkeSum(c, y, eta, eta);
            double tc, pc, vc, zc, m;
            PseudoCritical(c, y, out tc, out pc, out vc, out zc, out m);
            double rhoR = Math.Min(vc * 1e-6 / v, 3.0);
            double xi = Math.Pow(tc, 1.0 / 6) / (Math.Sqrt(m) * Math.Pow(pc / Atm, 2.0 / 3));
            double poly = 0.1023 + rhoR * (0.023364 + rhoR * (0.058533 + rhoR * (-0.040758 + rhoR * 0.0093324)));
            double excessCentipoise = (Math.Pow(poly, 4) - Math.Pow(0.1023, 4)) / xi;
            return dilute + excessCentipoise * 1e-3;
        }

        /// <summary>Gas thermal conductivity, W/m-K: Chung dilute gas, Wassiljewa-Mason-Saxena mixing, Stiel-Thodos density term.</summary>
        internal static double ThermalConductivity(StreamCompound[] c, double[] y, double t, double v)
        {
            var eta = DiluteViscosities(c, t);
            var lambda = new double[c.Length];
            for (int i = 0; i < c.Length; i++)
            {
                double alpha = (c[i].IdealCp(t) - R) / R - 1.5;
                double beta = 0.7862 - 0.7109 * c[i].Omega + 1.3168 * c[i].Omega * c[i].Omega;
                double zeta = 2.0 + 10.5 * Math.Pow(t / c[i].Tc, 2);
                double psi = 1 + alpha * (0.215 + 0.28288 * alpha - 1.061 * beta + 0.26665 * zeta)
                                 / (0.6366 + beta * zeta + 1.061 * alpha * beta);
                lambda[i] = 3.75 * psi * R * eta[i] / (c[i].MolecularWeight * 1e-3);
            }
            double dilute = WilkeSum(c, y, lambda, eta);
            double tc, pc, vc, zc, m;
            PseudoCritical(c, y, out tc, out pc, out vc, out zc, out m);
            double rhoR = Math.Min(vc * 1e-6 / v, 2.8);
            double gamma = 210 * Math.Pow(tc * m * m * m / Math.Pow(pc / 1e5, 4), 1.0 / 6);
            double excess = rhoR < 0.5 ? 1.22e-2 * (Math.Exp(0.535 * rhoR) - 1)
                          : rhoR < 2.0 ? 1.14e-2 * (Math.Exp(0.67 * rhoR) - 1.069)
                          : 2.60e-3 * (Math.Exp(1.155 * rhoR) + 2.016);
            return dilute + excess / (gamma * Math.Pow(zc, 5));
        }

        /// <summary>Chung et al. low-pressure viscosity of each compound, Pa·s.</summary>
        private static double[] DiluteViscosities(StreamCompound[] c, double t)
        {
            var eta = new double[c.Length];
            for (int i = 0; i < c.Length; i++)
            {
                double ts = 1.2593 * t / c[i].Tc;
                double omegaV = 1.16145 * Math.Pow(ts, -0.14874) + 0.52487 * Math.Exp(-0.77320 * ts)
                              + 2.16178 * Math.Exp(-2.43787 * ts);
                double muR = 131.3 * c[i].Dipole / Math.Sqrt(c[i].Vc * c[i].Tc);
                double fc = 1 - 0.2756 * c[i].Omega + 0.059035 * Math.Pow(muR, 4) + c[i].Kappa;
                double microPoise = 40.785 * fc * Math.Sqrt(c[i].MolecularWeight * t)
                                  / (Math.Pow(c[i].Vc, 2.0 / 3) * omegaV);
                eta[i] = microPoise * 1e-7;
            }
            return eta;
        }

        /// <summary>Wilke's rule (with phi from the viscosities) applied to values.</summary>
        private static double WilkeSum(StreamCompound[] c, double[] y, double[] values, double[] eta)
        {
            double sum = 0;
            for (int i = 0; i < c.Length; i++)
            {
                if (y[i] <= 0) continue;
                double denominator = 0;
                for (int j = 0; j < c.Length; j++)
                {
                    double mi = c[i].MolecularWeight, mj = c[j].MolecularWeight;
                    double phi = Math.Pow(1 + Math.Sqrt(eta[i] / eta[j]) * Math.Pow(mj / mi, 0.25), 2)
                               / Math.Sqrt(8 * (1 + mi / mj));
                    denominator += y[j] * phi;
                }
                sum += y[i] * values[i] / denominator;
            }
            return sum;
        }

        /// <summary>Kay's-rule pseudo-critical constants (Tc K, Pc Pa, Vc cm3/mol, Zc, MW g/mol).</summary>
        private static void PseudoCritical(StreamCompound[] c, double[] y, out double tc, out double pc,
            out double vc, out double zc, out double m)
        {
            tc = vc = zc = m = 0;
            for (int i = 0; i < c.Length; i++)
            {
                tc += y[i] * c[i].Tc;
                vc += y[i] * c[i].Vc;
                zc += y[i] * c[i].Zc;
                m += y[i] * c[i].MolecularWeight;
            }
            pc = zc * R * tc / (vc * 1e-6);
        }
    }

    /// <summary>Peng-Robinson (1976) equation of state for a set of compounds at one temperature.</summary>
    internal sealed class PengRobinson
    {
        private static readonly double Sqrt2 = Math.Sqrt(2.0);
        private readonly StreamCompound[] c;
        private readonly int n;
        private readonly double t;
        private readonly double[] q, dq, d2q, bi;   // q = sqrt(a_i) and its T-derivatives; b_i
        private readonly double[,] oneMinusKij;

        internal PengRobinson(StreamCompound[] compounds, double temperature)
        {
            c = compounds;
            n = compounds.Length;
            t = temperature;
            q = new double[n];
            dq = new double[n];
            d2q = new double[n];
            bi = new double[n];
            oneMinusKij = new double[n, n];
            const double R = Thermo.R;
            for (int i = 0; i < n; i++)
            {
                // sqrt(alpha) = 1 + m (1 - sqrt(Tr)); m is constant (1976 form) except for water below
                // its critical point, which takes the Stryjek-Vera (PRSV) m for its vapour pressure.
                double omega = c[i].Omega, s = Math.Sqrt(t / c[i].Tc), tr = t / c[i].Tc;
                double m = 0.37464 + 1.54226 * omega - 0.26992 * omega * omega, dm = 0, d2m = 0;
                if (c[i].CASRegistryNumber == Thermo.Water && tr < 1)
                {
                    const double kappa1 = -0.06635;
                    m = 0.378893 + omega * (1.4897153 + omega * (-0.17131848 + omega * 0.0196554))
                      + kappa1 * (1 + s) * (0.7 - tr);
                    dm = kappa1 * (s / (2 * t) * (0.7 - tr) - (1 + s) / c[i].Tc);
                    d2m = kappa1 * (-s / (4 * t * t) * (0.7 - tr) - s / t / c[i].Tc);
                }
                double sqrtAc = Math.Sqrt(0.45724 * R * R * c[i].Tc * c[i].Tc / c[i].Pc);
                q[i] = sqrtAc * (1 + m * (1 - s));
                dq[i] = sqrtAc * (dm * (1 - s) - m * s / (2 * t));
                d2q[i] = sqrtAc * (d2m * (1 - s) - dm * s / t + m * s / (4 * t * t));
                bi[i] = 0.07780 * R * c[i].Tc / c[i].Pc;
                for (int j = 0; j < n; j++)
                    oneMinusKij[i, j] = 1 - Thermo.Kij(c[i].CASRegistryNumber, c[j].CASRegistryNumber);
            }
        }

        /// <summary>The phase of composition w (mole fractions) at pressure p (Pa).</summary>
        internal Phase Evaluate(double[] w, double p, Root root)
        {
            const double R = Thermo.R;
            double a = 0, da = 0, d2a = 0, b = 0;
            var sumA = new double[n];
            for (int i = 0; i < n; i++)
            {
                b += w[i] * bi[i];
                for (int j = 0; j < n; j++)
                {
                    double k = oneMinusKij[i, j];
                    sumA[i] += w[j] * k * q[i] * q[j];
                    double wij = w[i] * w[j] * k;
                    a += wij * q[i] * q[j];
                    da += wij * (dq[i] * q[j] + q[i] * dq[j]);
                    d2a += wij * (d2q[i] * q[j] + 2 * dq[i] * dq[j] + q[i] * d2q[j]);
                }
            }
            double bigA = a * p / (R * R * t * t), bigB = b * p / (R * t);
            var roots = CubicRoots(-(1 - bigB), bigA - 3 * bigB * bigB - 2 * bigB,
                                   -(bigA * bigB - bigB * bigB - bigB * bigB * bigB));
            double z;
            if (root == Root.Liquid) z = roots[0];
            else if (root == Root.Vapour) z = roots[roots.Count - 1];
            else
            {
                z = roots[0];
                foreach (var zr in roots)
                    if (MixtureLnPhi(zr, bigA, bigB) < MixtureLnPhi(z, bigA, bigB)) z = zr;
            }

            var ph = new Phase { T = t, P = p, Z = z, A = bigA, B = bigB, a = a, b = b, W = w };
            ph.V = z * R * t / p;
            double log = Math.Log((z + (1 + Sqrt2) * bigB) / (z + (1 - Sqrt2) * bigB));
            ph.LnPhi = new double[n];
            for (int i = 0; i < n; i++)
                ph.LnPhi[i] = bi[i] / b * (z - 1) - Math.Log(z - bigB)
                            - bigA / (2 * Sqrt2 * bigB) * (2 * sumA[i] / a - bi[i] / b) * log;

            double cpIdeal = 0, hIdeal = 0, sIdeal = 0;
            for (int i = 0; i < n; i++)
            {
                cpIdeal += w[i] * c[i].IdealCp(t);
                hIdeal += w[i] * c[i].IdealEnthalpy(t);
                sIdeal += w[i] * c[i].IdealEntropy(t);
            }
            ph.Enthalpy = hIdeal + R * t * (z - 1) + (t * da - a) / (2 * Sqrt2 * b) * log;
            ph.Entropy = sIdeal - R * Math.Log(p / Thermo.Atm) + R * Math.Log(z - bigB) + da / (2 * Sqrt2 * b) * log;

            // Derivatives of P(T, V) for Cv, Cp, sound speed and phase identification.
            double v = ph.V, d = v * v + 2 * b * v - b * b, dd = 2 * v + 2 * b;
            ph.DPdT = R / (v - b) - da / d;
            ph.DPdV = -R * t / ((v - b) * (v - b)) + a * dd / (d * d);
            double d2PdV2 = 2 * R * t / Math.Pow(v - b, 3) + a * (2 / (d * d) - 2 * dd * dd / (d * d * d));
            double d2PdVdT = -R / ((v - b) * (v - b)) + da * dd / (d * d);
            ph.Cv = cpIdeal - R + t * d2a / (2 * Sqrt2 * b) * log;
            ph.Cp = ph.Cv - t * ph.DPdT * ph.DPdT / ph.DPdV;
            ph.IdentificationParameter = v * (d2PdVdT / ph.DPdT - d2PdV2 / ph.DPdV);
            return ph;
        }

        private static double MixtureLnPhi(double z, double bigA, double bigB) =>
            z - 1 - Math.Log(z - bigB)
            - bigA / (2 * Sqrt2 * bigB) * Math.Log((z + (1 + Sqrt2) * bigB) / (z + (1 - Sqrt2) * bigB));

        /// <summary>Real roots above B of Z^3 + c2 Z^2 + c1 Z + c0 = 0, ascending.</summary>
        private static List<double> CubicRoots(double c2, double c1, double c0)
        {
            var roots = new List<double>();
            double qq = (c2 * c2 - 3 * c1) / 9, rr = (2 * c2 * c2 * c2 - 9 * c2 * c1 + 27 * c0) / 54;
            if (rr * rr < qq * qq * qq)
            {
                double theta = Math.Acos(rr / Math.Sqrt(qq * qq * qq)), sq = -2 * Math.Sqrt(qq);
                roots.Add(sq * Math.Cos(theta / 3) - c2 / 3);
                roots.Add(sq * Math.Cos((theta + 2 * Math.PI) / 3) - c2 / 3);
                roots.Add(sq * Math.Cos((theta - 2 * Math.PI) / 3) - c2 / 3);
            }
            else
            {
                double big = -Math.Sign(rr) * Math.Pow(Math.Abs(rr) + Math.Sqrt(rr * rr - qq * qq * qq), 1.0 / 3);
                roots.Add(big + (big == 0 ? 0 : qq / big) - c2 / 3);
            }
            // A Newton step polishes each root; roots not above B (c2 = B - 1) have no meaning.
            double bigB = c2 + 1;
            var result = new List<double>();
            foreach (var r0 in roots)
            {
                double r = r0;
                for (int k = 0; k < 2; k++)
                {
                    double f = ((r + c2) * r + c1) * r + c0, df = (3 * r + 2 * c2) * r + c1;
                    if (df != 0) r -= f / df;
                }
                if (r > bigB) result.Add(r);
            }
            if (result.Count == 0) throw new InvalidOperationException("The equation of state has no physical root.");
            result.Sort();
            return result;
        }
    }

    /// <summary>One phase evaluated by the equation of state (SI units, molar).</summary>
    internal sealed class Phase
    {
        internal double T, P, Z, V, A, B, a, b;
        internal double[] W, LnPhi;
        internal double Enthalpy, Entropy;      // J/mol and J/mol-K (ideal gas at 298.15 K, 1 atm = 0)
        internal double Cp, Cv;                 // J/mol-K
        internal double DPdT, DPdV;
        internal double IdentificationParameter; // Venkatarathnam's phase identification parameter

        /// <summary>Venkatarathnam's rule: the phase identification parameter is above 1 for liquids.</summary>
        internal bool IsVapourLike => IdentificationParameter < 1;
    }
}
