// Stand-in for the outside UnitConversion library: the UnitConvert input control (a text box, a
// units label and a slider) and its Convert method.
//
// ReturnValue is the value in ReturnUnit (what the program calculates with); DisplayValue is the
// same value in DisplayUnit (what the text box shows, formatted with FormatNumber). Min and Max are
// in ReturnUnit. Setting values, units or limits from code raises no event and does not clamp.
// A typed value is taken on Enter and when focus leaves the control (before the Leave event):
// it is clamped to Min..Max, or widens them when AutoAdjustMinMax is set; text that is not a
// number puts the previous value back. TextAltered is raised on each edit the user makes,
// EnterKeyPressed after an Enter has been taken, SliderbarAdjusted after the slider has moved the
// value (the slider spans Min..Max over ScrollBarMin..ScrollBarMax - ScrollBarLargeChange + 1).
// While either unit is still empty (as during InitializeComponent) values pass unconverted.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;

namespace UnitConversion
{
    public delegate void EnterKeyPressedEventHandler(object sender);
    public delegate void TextAlteredEventHandler(object sender);
    public delegate void SliderbarAdjustedEventHandler(object sender);

    public class UnitConvert : UserControl
    {
        private readonly TextBox txtValue;
        private readonly Label lblUnits;
        private readonly HScrollBar hsbSlider;

        private UnitTypeEnum displayUnitType = UnitTypeEnum.TypeTemperature;
        private string displayUnit = "";
        private string returnUnit = "";
        private string formatNumber = "";
        private float displayValue;
        private float returnValue;
        private float min;
        private float max = 100;
        private float atmPressure = 14.696f;
        private float basePressurePSIA = 14.696f;
        private float baseTemperatureR = 519.67f;
        private float baseZ = 1;
        private float moleWeight;
        private bool hideRightSide;
        private bool hideSlider;
        private bool showOnlyUnits;
        private bool lockText;
        private long textBoxWidth = 68;
        private int scrollBarMin;
        private int scrollBarMax = 10099;
        private int scrollBarLargeChange = 100;
        private int scrollBarSmallChange = 10;
        private Font controlFont;
        private Color textBackColor = SystemColors.Window;
        private Color textForeColor = SystemColors.WindowText;
        private Color unitsBackColor = Color.Empty;
        private Color unitsForeColor = Color.Empty;

        private bool updating;   // the control itself is changing the text or the slider
        private bool textDirty;  // the user edited the text since it was last shown or taken

        public event EnterKeyPressedEventHandler EnterKeyPressed;
        public event TextAlteredEventHandler TextAltered;
        public event SliderbarAdjustedEventHandler SliderbarAdjusted;

        public UnitConvert()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor, true);

            txtValue = new TextBox { Name = "txtValue", TabIndex = 0, TextAlign = HorizontalAlignment.Right };
            lblUnits = new Label { Name = "lblUnits", AutoSize = false, TextAlign = ContentAlignment.MiddleLeft };
            hsbSlider = new HScrollBar { Name = "hsbSlider", TabStop = false };

            txtValue.TextChanged += OnTextBoxTextChanged;
            txtValue.Leave += (s, e) => TakeTypedValue();
            hsbSlider.ValueChanged += OnSliderValueChanged;

            Controls.Add(txtValue);
            Controls.Add(lblUnits);
            Controls.Add(hsbSlider);

            ApplySliderRange();
            ShowValue();
            LayoutParts();
        }

        #region Values and units

        /// <summary>The value in ReturnUnit.</summary>
        public float ReturnValue
        {
            get { return returnValue; }
            set
            {
                returnValue = value;
                displayValue = ToUnit(displayUnitType, value, returnUnit, displayUnit);
                ShowValue();
            }
        }

        /// <summary>The value in DisplayUnit, as the text box shows it.</summary>
        public float DisplayValue
        {
            get { return displayValue; }
            set
            {
                returnValue = ToUnit(displayUnitType, value, displayUnit, returnUnit);
                displayValue = value;
                ShowValue();
            }
        }

        /// <summary>The text in the text box. Setting a number sets DisplayValue.</summary>
        public string ActualText
        {
            get { return txtValue.Text; }
            set
            {
                float typed;
                if (TryParse(value, out typed))
                {
                    DisplayValue = typed;
                }
                else
                {
                    SetText(value ?? "");
                }
            }
        }

        /// <summary>The unit shown; setting it converts the value and shows it again.</summary>
        public string DisplayUnit
        {
            get { return displayUnit; }
            set
            {
                string unit = value ?? "";
                displayValue = ToUnit(displayUnitType, returnValue, returnUnit, unit);
                displayUnit = unit;
                lblUnits.Text = unit;
                ShowValue();
                LayoutParts();
            }
        }

        /// <summary>The unit of ReturnValue, Min and Max; setting it keeps ReturnValue.</summary>
        public string ReturnUnit
        {
            get { return returnUnit; }
            set
            {
                string unit = value ?? "";
                displayValue = ToUnit(displayUnitType, returnValue, unit, displayUnit);
                returnUnit = unit;
                ShowValue();
            }
        }

        public UnitTypeEnum DisplayUnitType
        {
            get { return displayUnitType; }
            set
            {
                displayValue = ToUnit(value, returnValue, returnUnit, displayUnit);
                displayUnitType = value;
                ShowValue();
            }
        }

        /// <summary>A .NET number format for the text box, e.g. "######0.0".</summary>
        public string FormatNumber
        {
            get { return formatNumber; }
            set
            {
                formatNumber = value ?? "";
                ShowValue();
            }
        }

        /// <summary>Lower limit of typed and slid values, in ReturnUnit.</summary>
        public float Min
        {
            get { return min; }
            set
            {
                min = value;
                ShowSliderPosition();
            }
        }

        /// <summary>Upper limit of typed and slid values, in ReturnUnit.</summary>
        public float Max
        {
            get { return max; }
            set
            {
                max = value;
                ShowSliderPosition();
            }
        }

        /// <summary>A typed value beyond Min or Max moves that limit instead of being clamped.</summary>
        public bool AutoAdjustMinMax { get; set; }

        /// <summary>Atmospheric pressure (psiA) for gauge-absolute conversions.</summary>
        public float AtmPressure
        {
            get { return atmPressure; }
            set
            {
                atmPressure = value;
                if (displayUnitType == UnitTypeEnum.TypePressure || displayUnitType == UnitTypeEnum.TypeAbsPressure)
                    ReturnValue = returnValue;
            }
        }

        /// <summary>Molecular weight (lb/lbmol) for mass-volume flow conversions.</summary>
        public float MoleWeight
        {
            get { return moleWeight; }
            set
            {
                moleWeight = value;
                RefreshFlowRate();
            }
        }

        /// <summary>Base temperature (R) of standard volumes.</summary>
        public float BaseTemperatureR
        {
            get { return baseTemperatureR; }
            set
            {
                baseTemperatureR = value;
                RefreshFlowRate();
            }
        }

        /// <summary>Base pressure (psiA) of standard volumes.</summary>
        public float BasePressurePSIA
        {
            get { return basePressurePSIA; }
            set
            {
                basePressurePSIA = value;
                RefreshFlowRate();
            }
        }

        /// <summary>Compressibility factor at the base conditions of standard volumes.</summary>
        public float BaseZ
        {
            get { return baseZ; }
            set
            {
                baseZ = value;
                RefreshFlowRate();
            }
        }

        // Stored only.
        public float SpecificGravity { get; set; }
        public float Density_g_cm3 { get; set; }
        public float TurnsPerInch { get; set; }
        public bool Redraw { get; set; }
        public bool SuppressMsgs { get; set; }
        public bool HideTooltipOnTextbox { get; set; }
        public bool LockUnits { get; set; }
        public Color LockedUnitBackColor { get; set; }

        #endregion

        #region Conversion

        /// <summary>
        /// Converts value of the given type from one unit to another (names as in UnitTable.cs).
        /// Gauge pressures use AtmPressure; mass and standard-volume flow rates meet through
        /// MoleWeight and the molar volume 10.7316 * BaseTemperatureR * BaseZ / BasePressurePSIA
        /// ft³/lbmol (metric standard and normal volumes use the same base conditions).
        /// An unknown unit name throws ArgumentException.
        /// </summary>
        public float Convert(float value, UnitTypeEnum type, string fromUnit, string toUnit)
        {
            UnitDef from = UnitTable.Find(type, fromUnit);
            UnitDef to = UnitTable.Find(type, toUnit);
            if (from == to) return value;

            double baseValue = value * from.Factor + from.Offset;
            switch (type)
            {
                case UnitTypeEnum.TypePressure:
                case UnitTypeEnum.TypeAbsPressure:
                    if (from.Gauge) baseValue += atmPressure;
                    if (to.Gauge) baseValue -= atmPressure;
                    break;
                case UnitTypeEnum.TypeFlowRate:
                    if (from.Mass != to.Mass)
                    {
                        double scfPerLbmol = 10.7316 * baseTemperatureR * baseZ / basePressurePSIA;
                        baseValue = from.Mass
                            ? baseValue / moleWeight * scfPerLbmol
                            : baseValue / scfPerLbmol * moleWeight;
                    }
                    break;
            }
            return (float)((baseValue - to.Offset) / to.Factor);
        }

        private float ToUnit(UnitTypeEnum type, float value, string fromUnit, string toUnit)
        {
            if (fromUnit.Length == 0 || toUnit.Length == 0) return value;
            return Convert(value, type, fromUnit, toUnit);
        }

        private void RefreshFlowRate()
        {
            if (displayUnitType == UnitTypeEnum.TypeFlowRate) ReturnValue = returnValue;
        }

        #endregion

        #region Appearance

        public bool LockText
        {
            get { return lockText; }
            set
            {
                lockText = value;
                txtValue.ReadOnly = value;
                txtValue.BackColor = textBackColor;
            }
        }

        public Color TextBackColor
        {
            get { return textBackColor; }
            set
            {
                textBackColor = value;
                txtValue.BackColor = value;
            }
        }

        public Color TextForeColor
        {
            get { return textForeColor; }
            set
            {
                textForeColor = value;
                txtValue.ForeColor = value;
            }
        }

        public Color UnitsBackColor
        {
            get { return unitsBackColor; }
            set
            {
                unitsBackColor = value;
                lblUnits.BackColor = value;
            }
        }

        public Color UnitsForeColor
        {
            get { return unitsForeColor; }
            set
            {
                unitsForeColor = value;
                lblUnits.ForeColor = value;
            }
        }

        public Font ControlFont
        {
            get { return controlFont ?? Font; }
            set
            {
                controlFont = value;
                txtValue.Font = value;
                lblUnits.Font = value;
                LayoutParts();
            }
        }

        public BorderStyle TextBoxBorderStyle
        {
            get { return txtValue.BorderStyle; }
            set { txtValue.BorderStyle = value; }
        }

        /// <summary>Width of the text box; 0 (or HideRightSide) lets it fill the control.</summary>
        public long TextBoxWidth
        {
            get { return textBoxWidth; }
            set
            {
                textBoxWidth = value;
                LayoutParts();
            }
        }

        /// <summary>Hides the units label and the slider.</summary>
        public bool HideRightSide
        {
            get { return hideRightSide; }
            set
            {
                hideRightSide = value;
                LayoutParts();
            }
        }

        public bool HideSlider
        {
            get { return hideSlider; }
            set
            {
                hideSlider = value;
                LayoutParts();
            }
        }

        /// <summary>Shows the units label alone.</summary>
        public bool ShowOnlyUnits
        {
            get { return showOnlyUnits; }
            set
            {
                showOnlyUnits = value;
                LayoutParts();
            }
        }

        public int ScrollBarMin
        {
            get { return scrollBarMin; }
            set
            {
                scrollBarMin = value;
                ApplySliderRange();
            }
        }

        public int ScrollBarMax
        {
            get { return scrollBarMax; }
            set
            {
                scrollBarMax = value;
                ApplySliderRange();
            }
        }

        public int ScrollBarLargeChange
        {
            get { return scrollBarLargeChange; }
            set
            {
                scrollBarLargeChange = value;
                ApplySliderRange();
            }
        }

        public int ScrollBarSmallChange
        {
            get { return scrollBarSmallChange; }
            set
            {
                scrollBarSmallChange = value;
                ApplySliderRange();
            }
        }

        private void LayoutParts()
        {
            int width = ClientSize.Width;
            int height = ClientSize.Height;
            if (showOnlyUnits)
            {
                txtValue.Visible = false;
                hsbSlider.Visible = false;
                lblUnits.Visible = true;
                lblUnits.SetBounds(0, 0, width, height);
                return;
            }

            bool rightSide = !hideRightSide;
            int textWidth = rightSide && textBoxWidth > 0 ? (int)Math.Min(textBoxWidth, width) : width;
            txtValue.Visible = true;
            txtValue.SetBounds(0, 0, textWidth, height);
            lblUnits.Visible = rightSide;
            hsbSlider.Visible = rightSide && !hideSlider;
            if (!rightSide) return;

            int rest = width - textWidth;
            int labelWidth = hideSlider ? rest : Math.Min(rest, TextRenderer.MeasureText(displayUnit, ControlFont).Width + 4);
            lblUnits.SetBounds(textWidth, 0, labelWidth, height);
            hsbSlider.SetBounds(textWidth + labelWidth, 0, Math.Max(0, rest - labelWidth), height);
        }

        protected override void OnLayout(LayoutEventArgs e)
        {
            base.OnLayout(e);
            LayoutParts();
        }

        #endregion

        #region Text box and slider

        private static bool TryParse(string text, out float value)
        {
            return float.TryParse((text ?? "").Trim(), NumberStyles.Float | NumberStyles.AllowThousands,
                CultureInfo.CurrentCulture, out value);
        }

        private void SetText(string text)
        {
            updating = true;
            txtValue.Text = text;
            updating = false;
            textDirty = false;
        }

        /// <summary>Shows DisplayValue in the text box and ReturnValue on the slider.</summary>
        private void ShowValue()
        {
            SetText(formatNumber.Length == 0
                ? displayValue.ToString(CultureInfo.CurrentCulture)
                : displayValue.ToString(formatNumber, CultureInfo.CurrentCulture));
            ShowSliderPosition();
        }

        private int SliderTop
        {
            get { return Math.Max(hsbSlider.Minimum, hsbSlider.Maximum - hsbSlider.LargeChange + 1); }
        }

        private void ApplySliderRange()
        {
            updating = true;
            hsbSlider.Minimum = Math.Min(scrollBarMin, hsbSlider.Minimum);
            hsbSlider.Maximum = Math.Max(scrollBarMin, scrollBarMax);
            hsbSlider.Minimum = scrollBarMin;
            hsbSlider.LargeChange = Math.Max(1, scrollBarLargeChange);
            hsbSlider.SmallChange = Math.Max(1, scrollBarSmallChange);
            updating = false;
            ShowSliderPosition();
        }

        private void ShowSliderPosition()
        {
            int low = hsbSlider.Minimum;
            int high = SliderTop;
            double fraction = max > min ? (returnValue - min) / (double)(max - min) : 0;
            fraction = double.IsNaN(fraction) ? 0 : Math.Max(0, Math.Min(1, fraction));
            updating = true;
            hsbSlider.Value = low + (int)Math.Round(fraction * (high - low));
            updating = false;
        }

        private void OnSliderValueChanged(object sender, EventArgs e)
        {
            if (updating) return;
            int low = hsbSlider.Minimum;
            int high = SliderTop;
            double fraction = high > low ? (hsbSlider.Value - low) / (double)(high - low) : 0;
            fraction = Math.Max(0, Math.Min(1, fraction));
            returnValue = (float)(min + fraction * (max - min));
            displayValue = ToUnit(displayUnitType, returnValue, returnUnit, displayUnit);
            SetText(formatNumber.Length == 0
                ? displayValue.ToString(CultureInfo.CurrentCulture)
                : displayValue.ToString(formatNumber, CultureInfo.CurrentCulture));
            SliderbarAdjusted?.Invoke(this);
        }

        private void OnTextBoxTextChanged(object sender, EventArgs e)
        {
            if (updating) return;
            textDirty = true;
            TextAltered?.Invoke(this);
        }

        /// <summary>Takes the typed text as DisplayValue (clamped to, or widening, Min..Max).</summary>
        private void TakeTypedValue()
        {
            if (!textDirty) return;
            textDirty = false;
            float typed;
            if (!TryParse(txtValue.Text, out typed))
            {
                ShowValue();
                return;
            }
            float value = ToUnit(displayUnitType, typed, displayUnit, returnUnit);
            float limited = value;
            if (limited > max)
            {
                if (AutoAdjustMinMax) max = limited; else limited = max;
            }
            if (limited < min)
            {
                if (AutoAdjustMinMax) min = limited; else limited = min;
            }
            if (limited == value)
            {
                returnValue = value;
                displayValue = typed;
                ShowValue();
            }
            else
            {
                ReturnValue = limited;
            }
        }

        protected override bool ProcessDialogKey(Keys keyData)
        {
            if (keyData == Keys.Enter && txtValue.Focused)
            {
                TakeTypedValue();
                EnterKeyPressed?.Invoke(this);
                return true;
            }
            return base.ProcessDialogKey(keyData);
        }

        protected override void OnLeave(EventArgs e)
        {
            TakeTypedValue();
            base.OnLeave(e);
        }

        #endregion
    }
}
