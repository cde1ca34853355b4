/*
 * Shows the properties of one chemical element at a time. Each Command handler writes fixed
 * strings into eleven lbl labels: symbol, atomic number, name, mass, oxidation states, melting and
 * boiling points, density, electronegativity, radius and kind. It then adds one to the number held
 * in Label1. That change raises Label1_TextChanged, which appends the element to the log in
 * TextBox2, and Button2 displays that log. Button1 copies the shown element to the clipboard
 * through TextBox1, while Button3 and mfalink hand a web address to cmd's start command. All state
 * lives in the controls' Text values, so a handler must fill the labels before it steps Label1.
 */
using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;

namespace PTable
{
    partial class Form1 : System.Windows.Forms.Form
    {
        /// <summary>
        /// Builds the form's controls. It has to come first, because every handler below reads or
        /// writes controls such as lblelement, Label1, TextBox1 and TextBox2.
        /// </summary>
        public Form1()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Shows element 14 (Si). The CommandN numbers do not follow atomic number: Command59 shows
        /// 14 and Command6 shows 55. Find an element by the symbol its handler writes, not by the
        /// handler's name.
        /// </summary>
        private void Command59_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Si
            lblelement.Text = "Si";
            lblnum.Text = "14";
            lblname.Text = "Silicon";
            lblAtomic.Text = "28.0855";
            // The '&' stays in lblOxidation.Text. Only Button1's copy removes it, so "2,&+4"
            // reaches the clipboard as "2,+4".
            lblOxidation.Text = "2,&+4";
            lblMelting.Text = "1410";
            lblBoiling.Text = "2355";
            lblDensity.Text = "2.24";
            lblElectro.Text = "1.8";
            lblrad.Text = "1.17";
            lblkind.Text = "SOLID";
            // Label1 is the only label read back as a number. For example, "0" converts to 0.0,
            // adding 1 gives 1.0, and Conversions.ToString writes "1". The new text differs from
            // the old, so TextChanged fires and logs "Si Silicon".
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 55 (Cs). "28.40" keeps its trailing zero because these values are plain
        /// strings that nothing parses, so changing how one looks means editing only its literal.
        /// </summary>
        private void Command6_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Cs
            lblelement.Text = "Cs";
            lblnum.Text = "55";
            lblname.Text = "Cesium";
            lblAtomic.Text = "132.9054";
            lblOxidation.Text = "+1";
            lblMelting.Text = "28.40";
            lblBoiling.Text = "669.3";
            lblDensity.Text = "1.87";
            lblElectro.Text = "0.7";
            lblrad.Text = "2.35";
            lblkind.Text = "LIQUID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 32 (Ge). All eleven lbl labels are overwritten before the counter moves,
        /// so nothing from the element shown before remains on the form.
        /// </summary>
        private void Command60_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Ge
            lblelement.Text = "Ge";
            lblnum.Text = "32";
            lblname.Text = "Germanium";
            lblAtomic.Text = "72.61";
            lblOxidation.Text = "+2,4";
            lblMelting.Text = "937.4";
            lblBoiling.Text = "2830";
            lblDensity.Text = "5.36";
            lblElectro.Text = "1.8";
            lblrad.Text = "1.22";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 50 (Sn). Its oxidation text "+2,4" also appears in other handlers, such as
        /// Ge and Pb, but each is a separate literal, so editing one leaves the others as they are.
        /// </summary>
        private void Command61_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Sn
            lblelement.Text = "Sn";
            lblnum.Text = "50";
            lblname.Text = "Tin";
            lblAtomic.Text = "118.710";
            lblOxidation.Text = "+2,4";
            lblMelting.Text = "232";
            lblBoiling.Text = "2270";
            lblDensity.Text = "7.29";
            lblElectro.Text = "1.8";
            lblrad.Text = "1.41";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 82 (Pb). Repeated clicks are not filtered. Clicking Pb twice with Label1
        /// at "3" steps it to "4" and then "5", and the log gains "Pb Lead" twice.
        /// </summary>
        private void Command62_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Pb
            lblelement.Text = "Pb";
            lblnum.Text = "82";
            lblname.Text = "Lead";
            lblAtomic.Text = "207.2";
            lblOxidation.Text = "+2,4";
            lblMelting.Text = "327.5";
            lblBoiling.Text = "1740";
            lblDensity.Text = "11.4";
            lblElectro.Text = "1.8";
            lblrad.Text = "1.54";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 114 (Uuq). Its mass "(289)" is text in parentheses. Only Label1 is
        /// converted to a number, so strings like this cannot make the handler fail.
        /// </summary>
        private void Command63_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //UuQ
            lblelement.Text = "Uuq";
            lblnum.Text = "114";
            lblname.Text = "Ununquadium";
            lblAtomic.Text = "(289)";
            // The handlers for 115 to 118 write "-" for oxidation, but this one gives element 114
            // the text "+4".
            lblOxidation.Text = "+4";
            lblMelting.Text = "-";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            // The counter step comes after lblkind, so the log line written by TextChanged shows
            // "Uuq Ununquadium" and not the previous element.
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 7 (N), a GAS. In "-209.9" and "-195.8" the leading '-' is the sign of the
        /// number, not the lone "-" other handlers use for an unknown value.
        /// </summary>
        private void Command64_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //N
            lblelement.Text = "N";
            lblnum.Text = "7";
            lblname.Text = "Nitrogen";
            lblAtomic.Text = "14.00674";
            // There are three lone '&' markers here. Button1's pattern "&(&?)" matches each one
            // with an empty group and replaces it with nothing, so the clipboard gets "+1 +2 +3 +4
            // +5".
            lblOxidation.Text = "&+1 &+2 &+3 +4 +5";
            lblMelting.Text = "-209.9";
            lblBoiling.Text = "-195.8";
            lblDensity.Text = "1.25";
            lblElectro.Text = "3.0";
            lblrad.Text = "0.74";
            lblkind.Text = "GAS";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 15 (P). Its log line reads "P Phosphorus", built from lblelement and
        /// lblname after this handler has set both.
        /// </summary>
        private void Command65_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //P
            lblelement.Text = "P";
            lblnum.Text = "15";
            lblname.Text = "Phosphorus";
            lblAtomic.Text = "30.97362";
            // Copied by Button1 as "+3,5". The As and Sb handlers write the same "&+3,5" text,
            // each as its own literal.
            lblOxidation.Text = "&+3,5";
            lblMelting.Text = "44.1";
            lblBoiling.Text = "280";
            lblDensity.Text = "1.83";
            lblElectro.Text = "2.1";
            lblrad.Text = "1.10";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 33 (As) with kind SOLID. lblkind is free text: nothing else on the form
        /// reads it, and Button1 does not copy it.
        /// </summary>
        private void Command66_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //As
            lblelement.Text = "As";
            lblnum.Text = "33";
            lblname.Text = "Arsenic";
            lblAtomic.Text = "74.92159";
            lblOxidation.Text = "&+3,5";
            lblMelting.Text = "817";
            lblBoiling.Text = "613";
            lblDensity.Text = "5.72";
            lblElectro.Text = "2.0";
            lblrad.Text = "1.21";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 51 (Sb). Its radius "1.41" matches the one in the Sn handler, again typed
        /// separately.
        /// </summary>
        private void Command67_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Sb
            lblelement.Text = "Sb";
            lblnum.Text = "51";
            lblname.Text = "Antimony";
            lblAtomic.Text = "121.757";
            lblOxidation.Text = "&+3,5";
            lblMelting.Text = "630.7";
            lblBoiling.Text = "1750";
            lblDensity.Text = "6.62";
            lblElectro.Text = "1.9";
            lblrad.Text = "1.41";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 83 (Bi). "+3,5" has no '&amp;', so Button1 copies it unchanged. P, As and
        /// Sb write "&amp;+3,5" and lose the '&amp;' only when copied.
        /// </summary>
        private void Command68_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Bi
            lblelement.Text = "Bi";
            lblnum.Text = "83";
            lblname.Text = "Bismuth";
            lblAtomic.Text = "208.9804";
            lblOxidation.Text = "+3,5";
            lblMelting.Text = "271.3";
            lblBoiling.Text = "1560";
            lblDensity.Text = "9.78";
            lblElectro.Text = "1.9";
            lblrad.Text = "1.52";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 115 (Uup). Apart from symbol, number and name, only lblAtomic "(288)" and
        /// lblkind carry data; the six other property labels get "-".
        /// </summary>
        private void Command69_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            lblelement.Text = "Uup";
            lblnum.Text = "115";
            lblname.Text = "Ununpentium";
            lblAtomic.Text = "(288)";
            lblOxidation.Text = "-";
            lblMelting.Text = "-";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            // This counter step runs like the others, so the log gains "Uup Ununpentium" after the
            // labels above are set.
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 87 (Fr). Melting and boiling are the bracketed texts "(27)" and "(677)",
        /// and the radius is "-". All three are shown and copied exactly as written.
        /// </summary>
        private void Command7_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Fr
            lblelement.Text = "Fr";
            lblnum.Text = "87";
            lblname.Text = "Francium";
            lblAtomic.Text = "(223)";
            lblOxidation.Text = "+1";
            lblMelting.Text = "(27)";
            lblBoiling.Text = "(677)";
            lblDensity.Text = "2.4";
            lblElectro.Text = "0.7";
            lblrad.Text = "-";
            lblkind.Text = "LIQUID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 8 (O), a GAS. "-218.4" and "-182.9" are signed numbers kept as text, while
        /// elsewhere a lone "-" marks a field with no value.
        /// </summary>
        private void Command70_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //O
            lblelement.Text = "O";
            lblnum.Text = "8";
            lblname.Text = "Oxygen";
            lblAtomic.Text = "15.9994";
            lblOxidation.Text = "-2";
            lblMelting.Text = "-218.4";
            lblBoiling.Text = "-182.9";
            lblDensity.Text = "1.429";
            lblElectro.Text = "3.5";
            lblrad.Text = "0.74";
            lblkind.Text = "GAS";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 16 (S). The oxidation text "-2,+4,6" is repeated in the Se and Te
        /// handlers.
        /// </summary>
        private void Command71_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //S
            lblelement.Text = "S";
            lblnum.Text = "16";
            lblname.Text = "Sulfur";
            lblAtomic.Text = "32.055";
            lblOxidation.Text = "-2,+4,6";
            lblMelting.Text = "112.8";
            lblBoiling.Text = "444.6";
            lblDensity.Text = "2.07";
            lblElectro.Text = "2.5";
            lblrad.Text = "1.04";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 34 (Se).
        /// </summary>
        private void Command72_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Se
            lblelement.Text = "Se";
            lblnum.Text = "34";
            lblname.Text = "Selenium";
            lblAtomic.Text = "78.96";
            lblOxidation.Text = "-2,+4,6";
            lblMelting.Text = "217";
            lblBoiling.Text = "685";
            lblDensity.Text = "4.82";
            lblElectro.Text = "2.4";
            lblrad.Text = "1.17";
            lblkind.Text = "SOLID";
            // For example, Label1 "9" becomes 9.0 + 1 = 10.0 and is written back as "10". A whole
            // double converts without a decimal part, so the label keeps showing a plain count.
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 52 (Te). Like S and Se it writes "-2,+4,6", and its kind is SOLID.
        /// </summary>
        private void Command73_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Te
            lblelement.Text = "Te";
            lblnum.Text = "52";
            lblname.Text = "Tellurium";
            lblAtomic.Text = "127.60";
            lblOxidation.Text = "-2,+4,6";
            lblMelting.Text = "449.5";
            lblBoiling.Text = "989.8";
            lblDensity.Text = "6.24";
            lblElectro.Text = "2.1";
            lblrad.Text = "1.37";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 84 (Po). The mass is the bracketed "(209)", while melting, boiling,
        /// density, electronegativity and radius all hold numbers.
        /// </summary>
        private void Command74_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Po
            lblelement.Text = "Po";
            lblnum.Text = "84";
            lblname.Text = "Polonium";
            lblAtomic.Text = "(209)";
            lblOxidation.Text = "+2,4";
            lblMelting.Text = "254";
            lblBoiling.Text = "962";
            lblDensity.Text = "9.4";
            lblElectro.Text = "2.0";
            lblrad.Text = "1.53";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 116 (Uuh). Besides number, name, mass "(292)" and kind, the six property
        /// labels show "-".
        /// </summary>
        private void Command75_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //UuH
            lblelement.Text = "Uuh";
            lblnum.Text = "116";
            lblname.Text = "Ununhexium";
            lblAtomic.Text = "(292)";
            lblOxidation.Text = "-";
            lblMelting.Text = "-";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 9 (F), a GAS. The lblname text set here is what Label1_TextChanged logs
        /// and what Button3 puts into its address. Editing this literal therefore changes both.
        /// </summary>
        private void Command76_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //F
            lblelement.Text = "F";
            lblnum.Text = "9";
            lblname.Text = "Flourine";
            lblAtomic.Text = "18.9984";
            lblOxidation.Text = "-1";
            lblMelting.Text = "-219.62";
            lblBoiling.Text = "-189.14";
            lblDensity.Text = "1.695";
            lblElectro.Text = "4.0";
            lblrad.Text = "0.72";
            lblkind.Text = "GAS";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 17 (Cl), whose kind is GAS.
        /// </summary>
        private void Command77_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Cl
            lblelement.Text = "Cl";
            lblnum.Text = "17";
            lblname.Text = "Chlorine";
            lblAtomic.Text = "35.4527";
            // Only the first '&' is a marker, so the clipboard receives "+1,+5,7".
            lblOxidation.Text = "&+1,+5,7";
            lblMelting.Text = "-100.9";
            lblBoiling.Text = "-34.6";
            lblDensity.Text = "3.214";
            lblElectro.Text = "3.0";
            lblrad.Text = "0.99";
            lblkind.Text = "GAS";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 35 (Br), one of the handlers that sets the kind to LIQUID.
        /// </summary>
        private void Command78_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Br
            lblelement.Text = "Br";
            lblnum.Text = "35";
            lblname.Text = "Bromine";
            lblAtomic.Text = "79.904";
            // "&+1,+5" reaches the clipboard as "+1,+5".
            lblOxidation.Text = "&+1,+5";
            lblMelting.Text = "-7.2";
            lblBoiling.Text = "58.8";
            lblDensity.Text = "3.12";
            lblElectro.Text = "2.8";
            lblrad.Text = "1.14";
            lblkind.Text = "LIQUID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 53 (I). Its log entry reads "I Iodine".
        /// </summary>
        private void Command79_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //I
            lblelement.Text = "I";
            lblnum.Text = "53";
            lblname.Text = "Iodine";
            lblAtomic.Text = "126.9045";
            // "&+1,5,7" copies as "+1,5,7".
            lblOxidation.Text = "&+1,5,7";
            lblMelting.Text = "113.50";
            lblBoiling.Text = "184.35";
            lblDensity.Text = "4.94";
            lblElectro.Text = "2.5";
            lblrad.Text = "1.33";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 4 (Be), with the single oxidation value "+2" and no '&amp;' to strip.
        /// </summary>
        private void Command8_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Be
            lblelement.Text = "Be";
            lblnum.Text = "4";
            lblname.Text = "Beryllium";
            lblAtomic.Text = "9.01218";
            lblOxidation.Text = "+2";
            lblMelting.Text = "1278";
            lblBoiling.Text = "2970";
            lblDensity.Text = "1.85";
            lblElectro.Text = "1.5";
            lblrad.Text = "0.89";
            lblkind.Text = "SOLID";
            // Choosing Be with Label1 at "12" leaves "13". The log then ends with "Be Beryllium"
            // and a newline.
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 85 (At). Density is "-" while melting and boiling hold numbers, so a dash
        /// can sit next to measured values for one element.
        /// </summary>
        private void Command80_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //At
            lblelement.Text = "At";
            lblnum.Text = "85";
            lblname.Text = "Astatine";
            lblAtomic.Text = "(210)";
            // "&+1,3,5,7" copies as "+1,3,5,7".
            lblOxidation.Text = "&+1,3,5,7";
            lblMelting.Text = "302";
            lblBoiling.Text = "337";
            lblDensity.Text = "-";
            lblElectro.Text = "2.2";
            lblrad.Text = "1.45";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 117 (Uus). Apart from mass "(291)" and kind, the property labels read "-".
        /// </summary>
        private void Command81_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Uus
            lblelement.Text = "Uus";
            lblnum.Text = "117";
            lblname.Text = "Ununseptium";
            lblAtomic.Text = "(291)";
            lblOxidation.Text = "-";
            lblMelting.Text = "-";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 2 (He). Oxidation is "0", with "-" for electronegativity and radius; the
        /// Ne, Ar, Kr, Xe and Rn handlers follow the same pattern.
        /// </summary>
        private void Command82_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //He
            lblelement.Text = "He";
            lblnum.Text = "2";
            lblname.Text = "Helium";
            lblAtomic.Text = "4.00260";
            lblOxidation.Text = "0";
            lblMelting.Text = "-272.2";
            lblBoiling.Text = "-268.9";
            lblDensity.Text = "0.124";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "GAS";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 10 (Ne), a GAS. The boiling text "-245.0" keeps its trailing zero because
        /// it is never parsed.
        /// </summary>
        private void Command83_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Ne
            lblelement.Text = "Ne";
            lblnum.Text = "10";
            lblname.Text = "Neon";
            lblAtomic.Text = "20.1797";
            lblOxidation.Text = "0";
            lblMelting.Text = "-248.7";
            lblBoiling.Text = "-245.0";
            lblDensity.Text = "1.204";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "GAS";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 18 (Ar): oxidation "0", no electronegativity or radius, and kind GAS.
        /// </summary>
        private void Command84_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Ar
            lblelement.Text = "Ar";
            lblnum.Text = "18";
            lblname.Text = "Argon";
            lblAtomic.Text = "39.948";
            lblOxidation.Text = "0";
            lblMelting.Text = "-189.2";
            lblBoiling.Text = "-185.7";
            lblDensity.Text = "1.65";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "GAS";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 36 (Kr). The mass "83.80" keeps its trailing zero as written.
        /// </summary>
        private void Command85_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Kr
            lblelement.Text = "Kr";
            lblnum.Text = "36";
            lblname.Text = "Krypton";
            lblAtomic.Text = "83.80";
            lblOxidation.Text = "0";
            lblMelting.Text = "-156.6";
            lblBoiling.Text = "-152.3";
            lblDensity.Text = "3.4";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "GAS";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 54 (Xe), a GAS with whole-number melting and boiling texts "-112" and
        /// "-107".
        /// </summary>
        private void Command86_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Xe
            lblelement.Text = "Xe";
            lblnum.Text = "54";
            lblname.Text = "Xenon";
            lblAtomic.Text = "131.29";
            lblOxidation.Text = "0";
            lblMelting.Text = "-112";
            lblBoiling.Text = "-107";
            lblDensity.Text = "3.05";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "GAS";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 86 (Rn). Its mass is bracketed "(222)" while its kind is GAS, so lblkind
        /// and the bracket style are set independently of each other.
        /// </summary>
        private void Command87_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Rn
            lblelement.Text = "Rn";
            lblnum.Text = "86";
            lblname.Text = "Radon";
            lblAtomic.Text = "(222)";
            lblOxidation.Text = "0";
            lblMelting.Text = "-71";
            lblBoiling.Text = "-61.8";
            lblDensity.Text = "9.72";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "GAS";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 118 (Uuo). It writes "-" into the six property labels and "ARTIFICIALLY
        /// PREPARED" into lblkind.
        /// </summary>
        private void Command88_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Uuo
            lblelement.Text = "Uuo";
            lblnum.Text = "118";
            lblname.Text = "Ununoctium";
            lblAtomic.Text = "(293)";
            lblOxidation.Text = "-";
            lblMelting.Text = "-";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 57 (La).
        /// </summary>
        private void Command89_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //La
            lblelement.Text = "La";
            lblnum.Text = "57";
            lblname.Text = "Lanthanum";
            lblAtomic.Text = "138.9055";
            lblOxidation.Text = "+3";
            lblMelting.Text = "920";
            lblBoiling.Text = "3454";
            lblDensity.Text = "6.16";
            lblElectro.Text = "1.1";
            lblrad.Text = "1.69";
            lblkind.Text = "SOLID";
            // If Label1 reads "20", it becomes "21". TextChanged then appends "La Lanthanum",
            // using the labels this handler just filled.
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 12 (Mg). The name literal here is the exact text that the log and Button3
        /// will use.
        /// </summary>
        private void Command9_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Mg
            lblelement.Text = "Mg";
            lblnum.Text = "12";
            lblname.Text = "Magnessium";
            lblAtomic.Text = "24.3050";
            lblOxidation.Text = "+2";
            lblMelting.Text = "649";
            lblBoiling.Text = "1090";
            lblDensity.Text = "1.74";
            lblElectro.Text = "1.2";
            lblrad.Text = "1.36";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 58 (Ce), with oxidation text "+3,4".
        /// </summary>
        private void Command90_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Ce
            lblelement.Text = "Ce";
            lblnum.Text = "58";
            lblname.Text = "Cerium";
            lblAtomic.Text = "140.115";
            lblOxidation.Text = "+3,4";
            lblMelting.Text = "798";
            lblBoiling.Text = "3257";
            lblDensity.Text = "6.77";
            lblElectro.Text = "1.1";
            lblrad.Text = "1.65";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 59 (Pr). Its density "6.77" and radius "1.65" equal the Ce values, but
        /// each is typed in its own handler.
        /// </summary>
        private void Command91_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Pr
            lblelement.Text = "Pr";
            lblnum.Text = "59";
            lblname.Text = "Praseodymium";
            lblAtomic.Text = "140.9077";
            lblOxidation.Text = "+3";
            lblMelting.Text = "931";
            lblBoiling.Text = "3212";
            lblDensity.Text = "6.77";
            lblElectro.Text = "1.1";
            lblrad.Text = "1.65";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 60 (Nd). Its density "7.00" keeps its trailing zeros.
        /// </summary>
        private void Command92_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Nd
            lblelement.Text = "Nd";
            lblnum.Text = "60";
            lblname.Text = "Neodymium";
            lblAtomic.Text = "144.24";
            lblOxidation.Text = "+3";
            lblMelting.Text = "1010";
            lblBoiling.Text = "3127";
            lblDensity.Text = "7.00";
            lblElectro.Text = "1.2";
            lblrad.Text = "1.64";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 61 (Pm). Its kind is ARTIFICIALLY PREPARED although melting, boiling,
        /// density and radius are filled; only electronegativity is "-".
        /// </summary>
        private void Command93_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Pm
            lblelement.Text = "Pm";
            lblnum.Text = "61";
            lblname.Text = "Promethium";
            lblAtomic.Text = "(145)";
            lblOxidation.Text = "+3";
            lblMelting.Text = "1080";
            lblBoiling.Text = "2460";
            lblDensity.Text = "7.22";
            lblElectro.Text = "-";
            lblrad.Text = "1.63";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 62 (Sm), with oxidation text "+2,3".
        /// </summary>
        private void Command94_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Sm
            lblelement.Text = "Sm";
            lblnum.Text = "62";
            lblname.Text = "Samarium";
            lblAtomic.Text = "150.36";
            lblOxidation.Text = "+2,3";
            lblMelting.Text = "1072";
            lblBoiling.Text = "1778";
            lblDensity.Text = "7.54";
            lblElectro.Text = "1.2";
            lblrad.Text = "1.66";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 63 (Eu). Electronegativity is "-", which Button1 copies as the caption
        /// followed by ": -".
        /// </summary>
        private void Command95_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Eu
            lblelement.Text = "Eu";
            lblnum.Text = "63";
            lblname.Text = "Europium";
            lblAtomic.Text = "151.965";
            lblOxidation.Text = "+2,3";
            lblMelting.Text = "822";
            lblBoiling.Text = "1597";
            lblDensity.Text = "5.24";
            lblElectro.Text = "-";
            lblrad.Text = "1.85";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 64 (Gd).
        /// </summary>
        private void Command96_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Gd
            lblelement.Text = "Gd";
            lblnum.Text = "64";
            lblname.Text = "Gadolinium";
            lblAtomic.Text = "157.25";
            lblOxidation.Text = "+3";
            lblMelting.Text = "1311";
            lblBoiling.Text = "3233";
            lblDensity.Text = "7.89";
            lblElectro.Text = "1.1";
            lblrad.Text = "1.61";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 65 (Tb).
        /// </summary>
        private void Command97_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Tb
            lblelement.Text = "Tb";
            lblnum.Text = "65";
            lblname.Text = "Terbium";
            lblAtomic.Text = "158.9254";
            lblOxidation.Text = "+3";
            lblMelting.Text = "1360";
            lblBoiling.Text = "3041";
            lblDensity.Text = "8.25";
            lblElectro.Text = "1.2";
            lblrad.Text = "1.59";
            lblkind.Text = "SOLID";
            // For example, a count of "29" becomes "30". The step happens after every label is
            // set, so the log line names Tb and not the element shown before it.
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 66 (Dy). Its electronegativity is "-", as in the Eu and Pm handlers.
        /// </summary>
        private void Command98_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Dy
            lblelement.Text = "Dy";
            lblnum.Text = "66";
            lblname.Text = "Dysprosium";
            lblAtomic.Text = "162.50";
            lblOxidation.Text = "+3";
            lblMelting.Text = "1409";
            lblBoiling.Text = "2335";
            lblDensity.Text = "8.56";
            lblElectro.Text = "-";
            lblrad.Text = "1.59";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 67 (Ho).
        /// </summary>
        private void Command99_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Ho
            lblelement.Text = "Ho";
            lblnum.Text = "67";
            lblname.Text = "Holmium";
            lblAtomic.Text = "164.9304";
            lblOxidation.Text = "+3";
            lblMelting.Text = "1470";
            lblBoiling.Text = "2720";
            lblDensity.Text = "8.78";
            lblElectro.Text = "1.2";
            lblrad.Text = "1.58";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 1 (H). Its oxidation text "+1,-1" holds no '&amp;', so it copies
        /// unchanged.
        /// </summary>
        private void Command1_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //H
            lblelement.Text = "H";
            lblnum.Text = "1";
            lblname.Text = "Hydrogen";
            lblAtomic.Text = "1.00794";
            lblOxidation.Text = "+1,-1";
            lblMelting.Text = "-259.14";
            lblBoiling.Text = "-252.87";
            lblDensity.Text = "0.0899";
            lblElectro.Text = "2.1";
            lblrad.Text = "0.32";
            lblkind.Text = "GAS";
            // The first element chosen moves Label1 from its starting number to one more. If that
            // starting text is not numeric, this line throws InvalidCastException.
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 3 (Li), a SOLID with oxidation "+1".
        /// </summary>
        private void Command2_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Li
            lblelement.Text = "Li";
            lblnum.Text = "3";
            lblname.Text = "Lithium";
            lblAtomic.Text = "6.941";
            lblOxidation.Text = "+1";
            lblMelting.Text = "180.54";
            lblBoiling.Text = "1342";
            lblDensity.Text = "0.534";
            lblElectro.Text = "1.0";
            lblrad.Text = "1.23";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 11 (Na). Its log line reads "Na Sodium".
        /// </summary>
        private void Command3_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Na
            lblelement.Text = "Na";
            lblnum.Text = "11";
            lblname.Text = "Sodium";
            lblAtomic.Text = "22.98977";
            lblOxidation.Text = "+1";
            lblMelting.Text = "97.81";
            lblBoiling.Text = "882.9";
            lblDensity.Text = "0.97";
            lblElectro.Text = "0.9";
            lblrad.Text = "1.54";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 19 (K).
        /// </summary>
        private void Command4_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //K
            lblelement.Text = "K";
            lblnum.Text = "19";
            lblname.Text = "Potassium";
            lblAtomic.Text = "39.0983";
            lblOxidation.Text = "+1";
            lblMelting.Text = "63.65";
            lblBoiling.Text = "774";
            lblDensity.Text = "0.86";
            lblElectro.Text = "0.8";
            lblrad.Text = "2.03";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 37 (Rb).
        /// </summary>
        private void Command5_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Rb
            lblelement.Text = "Rb";
            lblnum.Text = "37";
            lblname.Text = "Rubidium";
            lblAtomic.Text = "85.4678";
            lblOxidation.Text = "+1";
            lblMelting.Text = "38.89";
            lblBoiling.Text = "688";
            lblDensity.Text = "1.53";
            lblElectro.Text = "0.8";
            lblrad.Text = "2.16";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 20 (Ca), with oxidation "+2".
        /// </summary>
        private void Command10_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Ca
            lblelement.Text = "Ca";
            lblnum.Text = "20";
            lblname.Text = "Calcium";
            lblAtomic.Text = "40.078";
            lblOxidation.Text = "+2";
            lblMelting.Text = "839";
            lblBoiling.Text = "1484";
            lblDensity.Text = "1.55";
            lblElectro.Text = "1.0";
            lblrad.Text = "1.74";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 38 (Sr).
        /// </summary>
        private void Command11_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Sr
            lblelement.Text = "Sr";
            lblnum.Text = "38";
            lblname.Text = "Strontium";
            lblAtomic.Text = "87.62";
            lblOxidation.Text = "+2";
            lblMelting.Text = "769";
            lblBoiling.Text = "1384";
            lblDensity.Text = "2.54";
            lblElectro.Text = "1.0";
            lblrad.Text = "1.91";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 56 (Ba).
        /// </summary>
        private void Command12_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Ba
            lblelement.Text = "Ba";
            lblnum.Text = "56";
            lblname.Text = "Barium";
            lblAtomic.Text = "137.327";
            lblOxidation.Text = "+2";
            lblMelting.Text = "725";
            lblBoiling.Text = "1640";
            lblDensity.Text = "3.5";
            lblElectro.Text = "0.9";
            lblrad.Text = "1.98";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 88 (Ra). Density is the bare text "5" and the radius is "-"; neither is
        /// checked or formatted.
        /// </summary>
        private void Command13_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Ra
            lblelement.Text = "Ra";
            lblnum.Text = "88";
            lblname.Text = "Radium";
            lblAtomic.Text = "(226)";
            lblOxidation.Text = "+2";
            lblMelting.Text = "700";
            lblBoiling.Text = "1737";
            lblDensity.Text = "5";
            lblElectro.Text = "0.9";
            lblrad.Text = "-";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 21 (Sc).
        /// </summary>
        private void Command14_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Sc
            lblelement.Text = "Sc";
            lblnum.Text = "21";
            lblname.Text = "Scandium";
            lblAtomic.Text = "44.95591";
            lblOxidation.Text = "+3";
            lblMelting.Text = "1541";
            lblBoiling.Text = "2831";
            lblDensity.Text = "2.99";
            lblElectro.Text = "1.3";
            lblrad.Text = "1.44";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 22 (Ti). Its oxidation text "+2,3,4" has no '&amp;'.
        /// </summary>
        private void Command15_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Ti
            lblelement.Text = "Ti";
            lblnum.Text = "22";
            lblname.Text = "Titanium";
            lblAtomic.Text = "47.88";
            lblOxidation.Text = "+2,3,4";
            lblMelting.Text = "1660";
            lblBoiling.Text = "3287";
            lblDensity.Text = "4.54";
            lblElectro.Text = "1.5";
            lblrad.Text = "1.32";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 23 (V), with oxidation text "+2,3,4,5".
        /// </summary>
        private void Command16_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //V
            lblelement.Text = "V";
            lblnum.Text = "23";
            lblname.Text = "Vanadium";
            lblAtomic.Text = "50.9415";
            lblOxidation.Text = "+2,3,4,5";
            lblMelting.Text = "1890";
            lblBoiling.Text = "3380";
            lblDensity.Text = "6.11";
            lblElectro.Text = "1.6";
            lblrad.Text = "1.22";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 24 (Cr).
        /// </summary>
        private void Command17_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Cr
            lblelement.Text = "Cr";
            lblnum.Text = "24";
            lblname.Text = "Chromium";
            lblAtomic.Text = "51.9961";
            lblOxidation.Text = "+2,3,6";
            lblMelting.Text = "1857";
            lblBoiling.Text = "2672";
            lblDensity.Text = "7.19";
            lblElectro.Text = "1.6";
            lblrad.Text = "1.18";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 25 (Mn).
        /// </summary>
        private void Command18_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Mn
            lblelement.Text = "Mn";
            lblnum.Text = "25";
            lblname.Text = "Manganese";
            lblAtomic.Text = "54.9380";
            lblOxidation.Text = "+2,3,4,7";
            lblMelting.Text = "1244";
            lblBoiling.Text = "1962";
            lblDensity.Text = "7.43";
            lblElectro.Text = "1.5";
            lblrad.Text = "1.17";
            lblkind.Text = "SOLID";
            // Worked case: Label1 "41" goes to "42", and the log appends "Mn Manganese".
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 39 (Y).
        /// </summary>
        private void Command19_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Y
            lblelement.Text = "Y";
            lblnum.Text = "39";
            lblname.Text = "Yttrium";
            lblAtomic.Text = "88.90585";
            lblOxidation.Text = "+3";
            lblMelting.Text = "1522";
            lblBoiling.Text = "3338";
            lblDensity.Text = "4.47";
            lblElectro.Text = "1.2";
            lblrad.Text = "1.62";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 40 (Zr).
        /// </summary>
        private void Command20_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Zr
            lblelement.Text = "Zr";
            lblnum.Text = "40";
            lblname.Text = "Zirconium";
            lblAtomic.Text = "91.224";
            lblOxidation.Text = "+4";
            lblMelting.Text = "1852";
            lblBoiling.Text = "4377";
            lblDensity.Text = "6.51";
            lblElectro.Text = "1.4";
            lblrad.Text = "1.45";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 41 (Nb).
        /// </summary>
        private void Command21_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Nb
            lblelement.Text = "Nb";
            lblnum.Text = "41";
            lblname.Text = "Niobium";
            lblAtomic.Text = "92.90638";
            lblOxidation.Text = "+3,5";
            lblMelting.Text = "2468";
            lblBoiling.Text = "4742";
            lblDensity.Text = "8.57";
            lblElectro.Text = "1.6";
            lblrad.Text = "1.34";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 42 (Mo). Its oxidation text "+2,3,4,5,6" also appears in the W handler.
        /// </summary>
        private void Command22_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Mo
            lblelement.Text = "Mo";
            lblnum.Text = "42";
            lblname.Text = "Molybdenum";
            lblAtomic.Text = "95.94";
            lblOxidation.Text = "+2,3,4,5,6";
            lblMelting.Text = "2617";
            lblBoiling.Text = "4612";
            lblDensity.Text = "10.2";
            lblElectro.Text = "1.8";
            lblrad.Text = "1.30";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 43 (Tc). Its kind is ARTIFICIALLY PREPARED even though all property fields
        /// hold values, so lblkind does not follow from which fields are "-".
        /// </summary>
        private void Command23_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Tc
            lblelement.Text = "Tc";
            lblnum.Text = "43";
            lblname.Text = "Technetium";
            lblAtomic.Text = "(98)";
            lblOxidation.Text = "+4,6,7";
            lblMelting.Text = "2172";
            lblBoiling.Text = "4877";
            lblDensity.Text = "11.5";
            lblElectro.Text = "1.9";
            lblrad.Text = "1.27";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 72 (Hf).
        /// </summary>
        private void Command24_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Hf
            lblelement.Text = "Hf";
            lblnum.Text = "72";
            lblname.Text = "Hafnium";
            lblAtomic.Text = "178.49";
            lblOxidation.Text = "+4";
            lblMelting.Text = "2227";
            lblBoiling.Text = "4602";
            lblDensity.Text = "13.31";
            lblElectro.Text = "1.3";
            lblrad.Text = "1.44";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 73 (Ta).
        /// </summary>
        private void Command25_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Ta
            lblelement.Text = "Ta";
            lblnum.Text = "73";
            lblname.Text = "Tantalum";
            lblAtomic.Text = "180.9479";
            lblOxidation.Text = "+5";
            lblMelting.Text = "2996";
            lblBoiling.Text = "5425";
            lblDensity.Text = "16.65";
            lblElectro.Text = "1.5";
            lblrad.Text = "1.34";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 74 (W). Its density "19.3" is the same literal as in the Au handler.
        /// </summary>
        private void Command26_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //W
            lblelement.Text = "W";
            lblnum.Text = "74";
            lblname.Text = "Tungsten";
            lblAtomic.Text = "183.85";
            lblOxidation.Text = "+2,3,4,5,6";
            lblMelting.Text = "3410";
            lblBoiling.Text = "5660";
            lblDensity.Text = "19.3";
            lblElectro.Text = "1.7";
            lblrad.Text = "1.30";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 75 (Re). The density "21.0" keeps its trailing zero.
        /// </summary>
        private void Command27_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Re
            lblelement.Text = "Re";
            lblnum.Text = "75";
            lblname.Text = "Rhenium";
            lblAtomic.Text = "186.207";
            lblOxidation.Text = "+4,6,7";
            lblMelting.Text = "3180";
            lblBoiling.Text = "5627";
            lblDensity.Text = "21.0";
            lblElectro.Text = "1.9";
            lblrad.Text = "1.28";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 104 (Rf). Apart from mass "(267)" and kind, the six property labels get
        /// "-".
        /// </summary>
        private void Command28_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Rf
            lblelement.Text = "Rf";
            lblnum.Text = "104";
            lblname.Text = "Rutherfordium";
            lblAtomic.Text = "(267)";
            lblOxidation.Text = "-";
            lblMelting.Text = "-";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 105 (Db). As with Rf, only number, name, mass and kind hold data.
        /// </summary>
        private void Command29_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Db
            lblelement.Text = "Db";
            lblnum.Text = "105";
            lblname.Text = "Dubnium";
            lblAtomic.Text = "(268)";
            lblOxidation.Text = "-";
            lblMelting.Text = "-";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 106 (Sg), with mass "(271)".
        /// </summary>
        private void Command30_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Sg
            lblelement.Text = "Sg";
            lblnum.Text = "106";
            lblname.Text = "Seaborgium";
            lblAtomic.Text = "(271)";
            lblOxidation.Text = "-";
            lblMelting.Text = "-";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 107 (Bh), with mass "(272)".
        /// </summary>
        private void Command31_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Bh
            lblelement.Text = "Bh";
            lblnum.Text = "107";
            lblname.Text = "Bohrium";
            lblAtomic.Text = "(272)";
            lblOxidation.Text = "-";
            lblMelting.Text = "-";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 26 (Fe).
        /// </summary>
        private void Command32_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Fe
            lblelement.Text = "Fe";
            lblnum.Text = "26";
            lblname.Text = "Iron";
            lblAtomic.Text = "55.847";
            lblOxidation.Text = "+2,3";
            lblMelting.Text = "1535";
            lblBoiling.Text = "2750";
            lblDensity.Text = "7.87";
            lblElectro.Text = "1.8";
            lblrad.Text = "1.17";
            lblkind.Text = "SOLID";
            // Worked case: choosing Fe with Label1 at "4" writes "5", and TextChanged logs "Fe
            // Iron".
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 27 (Co).
        /// </summary>
        private void Command33_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Co
            lblelement.Text = "Co";
            lblnum.Text = "27";
            lblname.Text = "Cobalt";
            lblAtomic.Text = "58.93320";
            lblOxidation.Text = "+2,3";
            lblMelting.Text = "1495";
            lblBoiling.Text = "2870";
            lblDensity.Text = "8.9";
            lblElectro.Text = "1.8";
            lblrad.Text = "1.16";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 28 (Ni).
        /// </summary>
        private void Command34_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Ni
            lblelement.Text = "Ni";
            lblnum.Text = "28";
            lblname.Text = "Nickel";
            lblAtomic.Text = "58.69";
            lblOxidation.Text = "+2,3";
            lblMelting.Text = "1453";
            lblBoiling.Text = "2732";
            lblDensity.Text = "8.90";
            lblElectro.Text = "1.8";
            lblrad.Text = "1.15";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 29 (Cu), with oxidation "+1,2".
        /// </summary>
        private void Command35_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Cu
            lblelement.Text = "Cu";
            lblnum.Text = "29";
            lblname.Text = "Copper";
            lblAtomic.Text = "63.546";
            lblOxidation.Text = "+1,2";
            lblMelting.Text = "1083.4";
            lblBoiling.Text = "2567";
            lblDensity.Text = "8.96";
            lblElectro.Text = "1.9";
            lblrad.Text = "1.17";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 30 (Zn).
        /// </summary>
        private void Command36_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Zn
            lblelement.Text = "Zn";
            lblnum.Text = "30";
            lblname.Text = "Zinc";
            lblAtomic.Text = "65.39";
            lblOxidation.Text = "+2";
            lblMelting.Text = "419.58";
            lblBoiling.Text = "907";
            lblDensity.Text = "7.13";
            lblElectro.Text = "1.6";
            lblrad.Text = "1.25";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 44 (Ru), with oxidation text "+2,3,4,6,8".
        /// </summary>
        private void Command37_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Ru
            lblelement.Text = "Ru";
            lblnum.Text = "44";
            lblname.Text = "Ruthenium";
            lblAtomic.Text = "101.07";
            lblOxidation.Text = "+2,3,4,6,8";
            lblMelting.Text = "2310";
            lblBoiling.Text = "3900";
            lblDensity.Text = "12.2";
            lblElectro.Text = "2.2";
            lblrad.Text = "1.25";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 45 (Rh).
        /// </summary>
        private void Command38_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Rh
            lblelement.Text = "Rh";
            lblnum.Text = "45";
            lblname.Text = "Rhodium";
            lblAtomic.Text = "102.9055";
            lblOxidation.Text = "+2,3,4";
            lblMelting.Text = "1966";
            lblBoiling.Text = "3727";
            lblDensity.Text = "12.4";
            lblElectro.Text = "2.2";
            lblrad.Text = "1.25";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 46 (Pd).
        /// </summary>
        private void Command39_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Pd
            lblelement.Text = "Pd";
            lblnum.Text = "46";
            lblname.Text = "Palladium";
            lblAtomic.Text = "106.42";
            lblOxidation.Text = "+2,4";
            lblMelting.Text = "1552";
            lblBoiling.Text = "3140";
            lblDensity.Text = "12.0";
            lblElectro.Text = "2.2";
            lblrad.Text = "1.28";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 47 (Ag).
        /// </summary>
        private void Command40_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Ag
            lblelement.Text = "Ag";
            lblnum.Text = "47";
            lblname.Text = "Silver";
            lblAtomic.Text = "107.8682";
            lblOxidation.Text = "+1";
            lblMelting.Text = "961.93";
            lblBoiling.Text = "2212";
            lblDensity.Text = "10.5";
            lblElectro.Text = "1.9";
            lblrad.Text = "1.34";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 48 (Cd).
        /// </summary>
        private void Command41_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Cd
            lblelement.Text = "Cd";
            lblnum.Text = "48";
            lblname.Text = "Cadmium";
            lblAtomic.Text = "112.411";
            lblOxidation.Text = "+2";
            lblMelting.Text = "320.9";
            lblBoiling.Text = "765";
            lblDensity.Text = "8.65";
            lblElectro.Text = "1.7";
            lblrad.Text = "1.48";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 76 (Os). It repeats the "+2,3,4,6,8" oxidation text from the Ru handler.
        /// </summary>
        private void Command42_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Os
            lblelement.Text = "Os";
            lblnum.Text = "76";
            lblname.Text = "Osmium";
            lblAtomic.Text = "190.2";
            lblOxidation.Text = "+2,3,4,6,8";
            lblMelting.Text = "3045";
            lblBoiling.Text = "5027";
            lblDensity.Text = "22.6";
            lblElectro.Text = "2.2";
            lblrad.Text = "1.26";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 77 (Ir).
        /// </summary>
        private void Command43_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Ir
            lblelement.Text = "Ir";
            lblnum.Text = "77";
            lblname.Text = "Iridium";
            lblAtomic.Text = "192.22";
            lblOxidation.Text = "+2,3,4,6";
            lblMelting.Text = "2410";
            lblBoiling.Text = "4130";
            lblDensity.Text = "22.5";
            lblElectro.Text = "2.2";
            lblrad.Text = "1.27";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 78 (Pt).
        /// </summary>
        private void Command44_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Pt
            lblelement.Text = "Pt";
            lblnum.Text = "78";
            lblname.Text = "Platinum";
            lblAtomic.Text = "195.08";
            lblOxidation.Text = "+2,4";
            lblMelting.Text = "1772";
            lblBoiling.Text = "3827";
            lblDensity.Text = "21.45";
            lblElectro.Text = "2.2";
            lblrad.Text = "1.30";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 79 (Au).
        /// </summary>
        private void Command45_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Au
            lblelement.Text = "Au";
            lblnum.Text = "79";
            lblname.Text = "Gold";
            lblAtomic.Text = "196.9665";
            lblOxidation.Text = "+1,3";
            lblMelting.Text = "1064.43";
            lblBoiling.Text = "2807";
            lblDensity.Text = "19.3";
            lblElectro.Text = "2.4";
            lblrad.Text = "1.34";
            lblkind.Text = "SOLID";
            // Choosing Au after 99 earlier element clicks, with Label1 starting at "0", takes the
            // counter from "99" to "100".
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 80 (Hg). Its kind is LIQUID, and its melting text "-38.87" is a signed
        /// value, not an unknown.
        /// </summary>
        private void Command46_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Hg
            lblelement.Text = "Hg";
            lblnum.Text = "80";
            lblname.Text = "Mercury";
            lblAtomic.Text = "200.59";
            lblOxidation.Text = "+1,2";
            lblMelting.Text = "-38.87";
            lblBoiling.Text = "356.58";
            lblDensity.Text = "13.55";
            lblElectro.Text = "1.9";
            lblrad.Text = "1.49";
            lblkind.Text = "LIQUID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 108 (Hs). Every property label except mass "(270)" reads "-".
        /// </summary>
        private void Command47_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Hs
            lblelement.Text = "Hs";
            lblnum.Text = "108";
            lblname.Text = "Hassium";
            lblAtomic.Text = "(270)";
            lblOxidation.Text = "-";
            lblMelting.Text = "-";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 109 (Mt), with mass "(276)".
        /// </summary>
        private void Command48_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Mt
            lblelement.Text = "Mt";
            lblnum.Text = "109";
            lblname.Text = "Meitnerium";
            lblAtomic.Text = "(276)";
            lblOxidation.Text = "-";
            lblMelting.Text = "-";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 110 (Ds), with mass "(281)".
        /// </summary>
        private void Command49_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Ds
            lblelement.Text = "Ds";
            lblnum.Text = "110";
            lblname.Text = "Darmstadtium";
            lblAtomic.Text = "(281)";
            lblOxidation.Text = "-";
            lblMelting.Text = "-";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 111 (Uuu).
        /// </summary>
        private void Command50_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Uuu
            lblelement.Text = "Uuu";
            lblnum.Text = "111";
            lblname.Text = "Unununium";
            lblAtomic.Text = "(280)";
            lblOxidation.Text = "-";
            lblMelting.Text = "-";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 112 (Uub).
        /// </summary>
        private void Command51_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Uub
            lblelement.Text = "Uub";
            lblnum.Text = "112";
            lblname.Text = "Ununbium";
            lblAtomic.Text = "(285)";
            lblOxidation.Text = "-";
            lblMelting.Text = "-";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 5 (B).
        /// </summary>
        private void Command52_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //B
            lblelement.Text = "B";
            lblnum.Text = "5";
            lblname.Text = "Boron";
            lblAtomic.Text = "10.811";
            lblOxidation.Text = "+3";
            lblMelting.Text = "2300";
            lblBoiling.Text = "2550";
            lblDensity.Text = "2.34";
            lblElectro.Text = "2.0";
            lblrad.Text = "0.82";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 13 (Al).
        /// </summary>
        private void Command53_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Al
            lblelement.Text = "Al";
            lblnum.Text = "13";
            lblname.Text = "Aluminum";
            lblAtomic.Text = "26.98154";
            lblOxidation.Text = "+3";
            lblMelting.Text = "660.37";
            lblBoiling.Text = "2467";
            lblDensity.Text = "2.70";
            lblElectro.Text = "1.5";
            lblrad.Text = "1.18";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 31 (Ga). Its kind is set to LIQUID.
        /// </summary>
        private void Command54_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Ga
            lblelement.Text = "Ga";
            lblnum.Text = "31";
            lblname.Text = "Gallium";
            lblAtomic.Text = "69.723";
            lblOxidation.Text = "+3";
            lblMelting.Text = "29.78";
            lblBoiling.Text = "2403";
            lblDensity.Text = "5.91";
            lblElectro.Text = "1.6";
            lblrad.Text = "1.26";
            lblkind.Text = "LIQUID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 49 (In).
        /// </summary>
        private void Command55_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //In
            lblelement.Text = "In";
            lblnum.Text = "49";
            lblname.Text = "Indium";
            lblAtomic.Text = "114.82";
            lblOxidation.Text = "+3";
            lblMelting.Text = "156.61";
            lblBoiling.Text = "2080";
            lblDensity.Text = "7.31";
            lblElectro.Text = "1.7";
            lblrad.Text = "1.44";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 81 (Tl).
        /// </summary>
        private void Command56_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Tl
            lblelement.Text = "Tl";
            lblnum.Text = "81";
            lblname.Text = "Thallium";
            lblAtomic.Text = "204.3833";
            lblOxidation.Text = "+1,3";
            lblMelting.Text = "303.5";
            lblBoiling.Text = "1457";
            lblDensity.Text = "11.85";
            lblElectro.Text = "1.8";
            lblrad.Text = "1.48";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 113 (Uut). Apart from mass "(284)" and kind, the property labels read "-".
        /// </summary>
        private void Command57_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Uut
            lblelement.Text = "Uut";
            lblnum.Text = "113";
            lblname.Text = "Ununtrium";
            lblAtomic.Text = "(284)";
            lblOxidation.Text = "-";
            lblMelting.Text = "-";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 6 (C). Its oxidation text "+2,4,-4" mixes signs and holds no '&amp;'.
        /// </summary>
        private void Command58_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //C
            lblelement.Text = "C";
            lblnum.Text = "6";
            lblname.Text = "Carbon";
            lblAtomic.Text = "12.011";
            lblOxidation.Text = "+2,4,-4";
            lblMelting.Text = "3550";
            lblBoiling.Text = "4827";
            lblDensity.Text = "2.26";
            lblElectro.Text = "2.5";
            lblrad.Text = "0.77";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 68 (Er).
        /// </summary>
        private void Command100_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Er
            lblelement.Text = "Er";
            lblnum.Text = "68";
            lblname.Text = "Erbium";
            lblAtomic.Text = "167.26";
            lblOxidation.Text = "+3";
            lblMelting.Text = "1522";
            lblBoiling.Text = "2510";
            lblDensity.Text = "9.05";
            lblElectro.Text = "1.2";
            lblrad.Text = "1.57";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 69 (Tm).
        /// </summary>
        private void Command101_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Tm
            lblelement.Text = "Tm";
            lblnum.Text = "69";
            lblname.Text = "Thulium";
            lblAtomic.Text = "168.9342";
            lblOxidation.Text = "+2,3";
            lblMelting.Text = "1545";
            lblBoiling.Text = "1727";
            lblDensity.Text = "9.32";
            lblElectro.Text = "1.2";
            lblrad.Text = "1.56";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 70 (Yb).
        /// </summary>
        private void Command102_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Yb
            lblelement.Text = "Yb";
            lblnum.Text = "70";
            lblname.Text = "Ytterbium";
            lblAtomic.Text = "173.04";
            lblOxidation.Text = "+2,3";
            lblMelting.Text = "824";
            lblBoiling.Text = "1193";
            lblDensity.Text = "6.97";
            lblElectro.Text = "1.1";
            lblrad.Text = "1.70";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 71 (Lu).
        /// </summary>
        private void Command103_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Lu
            lblelement.Text = "Lu";
            lblnum.Text = "71";
            lblname.Text = "Lutetium";
            lblAtomic.Text = "174.967";
            lblOxidation.Text = "+3";
            lblMelting.Text = "1656";
            lblBoiling.Text = "3315";
            lblDensity.Text = "9.84";
            lblElectro.Text = "1.2";
            lblrad.Text = "1.56";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 89 (Ac). Its mass is bracketed "(227)" and its radius is "-", yet its kind
        /// is SOLID.
        /// </summary>
        private void Command104_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Ac
            lblelement.Text = "Ac";
            lblnum.Text = "89";
            lblname.Text = "Actinium";
            lblAtomic.Text = "(227)";
            lblOxidation.Text = "+3";
            lblMelting.Text = "1050";
            lblBoiling.Text = "3200";
            lblDensity.Text = "10.07";
            lblElectro.Text = "1.1";
            lblrad.Text = "-";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 90 (Th).
        /// </summary>
        private void Command105_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Th
            lblelement.Text = "Th";
            lblnum.Text = "90";
            lblname.Text = "Thorium";
            lblAtomic.Text = "232.0381";
            lblOxidation.Text = "+4";
            lblMelting.Text = "1750";
            lblBoiling.Text = "4790";
            lblDensity.Text = "11.72";
            lblElectro.Text = "1.3";
            lblrad.Text = "1.65";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 91 (Pa). Boiling point and radius are "-", while the other fields hold
        /// values.
        /// </summary>
        private void Command106_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Pa
            lblelement.Text = "Pa";
            lblnum.Text = "91";
            lblname.Text = "Protactinium";
            lblAtomic.Text = "231.0359";
            lblOxidation.Text = "+4,5";
            lblMelting.Text = "1600";
            lblBoiling.Text = "-";
            lblDensity.Text = "15.37";
            lblElectro.Text = "1.5";
            lblrad.Text = "-";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 92 (U). Its oxidation text "+3,4,5,6" is repeated for Np, Pu and Am.
        /// </summary>
        private void Command107_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //U
            lblelement.Text = "U";
            lblnum.Text = "92";
            lblname.Text = "Uranium";
            lblAtomic.Text = "238.0289";
            lblOxidation.Text = "+3,4,5,6";
            lblMelting.Text = "1132.3";
            lblBoiling.Text = "3818";
            lblDensity.Text = "18.95";
            lblElectro.Text = "1.7";
            lblrad.Text = "1.42";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 93 (Np). It is the first of the handlers after U that set the kind to
        /// ARTIFICIALLY PREPARED.
        /// </summary>
        private void Command108_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Np
            lblelement.Text = "Np";
            lblnum.Text = "93";
            lblname.Text = "Neptunium";
            lblAtomic.Text = "(237)";
            lblOxidation.Text = "+3,4,5,6";
            lblMelting.Text = "640";
            lblBoiling.Text = "3902";
            lblDensity.Text = "20.25";
            lblElectro.Text = "1.3";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 94 (Pu), with radius "-".
        /// </summary>
        private void Command109_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Pu
            lblelement.Text = "Pu";
            lblnum.Text = "94";
            lblname.Text = "Plutonium";
            lblAtomic.Text = "(244)";
            lblOxidation.Text = "+3,4,5,6";
            lblMelting.Text = "639.5";
            lblBoiling.Text = "3235";
            lblDensity.Text = "19.84";
            lblElectro.Text = "1.3";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 95 (Am).
        /// </summary>
        private void Command110_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Am
            lblelement.Text = "Am";
            lblnum.Text = "95";
            lblname.Text = "Americium";
            lblAtomic.Text = "(243)";
            lblOxidation.Text = "+3,4,5,6";
            lblMelting.Text = "994";
            lblBoiling.Text = "2607";
            lblDensity.Text = "13.67";
            lblElectro.Text = "1.3";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 96 (Cm).
        /// </summary>
        private void Command111_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Cm
            lblelement.Text = "Cm";
            lblnum.Text = "96";
            lblname.Text = "Curium";
            lblAtomic.Text = "(247)";
            lblOxidation.Text = "+3";
            lblMelting.Text = "1340";
            lblBoiling.Text = "3110";
            lblDensity.Text = "13.51";
            lblElectro.Text = "1.3";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 97 (Bk). Boiling point and radius are "-".
        /// </summary>
        private void Command112_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Bk
            lblelement.Text = "Bk";
            lblnum.Text = "97";
            lblname.Text = "Berkelium";
            lblAtomic.Text = "(247)";
            lblOxidation.Text = "+3,4";
            lblMelting.Text = "986";
            lblBoiling.Text = "-";
            lblDensity.Text = "14.78";
            lblElectro.Text = "1.3";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 98 (Cf).
        /// </summary>
        private void Command113_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Cf
            lblelement.Text = "Cf";
            lblnum.Text = "98";
            lblname.Text = "Californium";
            lblAtomic.Text = "(251)";
            lblOxidation.Text = "+3";
            lblMelting.Text = "900";
            lblBoiling.Text = "-";
            lblDensity.Text = "15.1";
            lblElectro.Text = "1.3";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 99 (Es). Only melting "860" and electronegativity "1.3" hold numbers among
        /// the property fields.
        /// </summary>
        private void Command114_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Es
            lblelement.Text = "Es";
            lblnum.Text = "99";
            lblname.Text = "Einsteinium";
            lblAtomic.Text = "(252)";
            lblOxidation.Text = "+3";
            lblMelting.Text = "860";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "1.3";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 100 (Fm). Electronegativity "1.3" is its only measured property.
        /// </summary>
        private void Command115_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Fm
            lblelement.Text = "Fm";
            lblnum.Text = "100";
            lblname.Text = "Fermium";
            lblAtomic.Text = "(257)";
            lblOxidation.Text = "+3";
            lblMelting.Text = "-";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "1.3";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 101 (Md).
        /// </summary>
        private void Command116_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Md
            lblelement.Text = "Md";
            lblnum.Text = "101";
            lblname.Text = "Mendelevium";
            lblAtomic.Text = "(258)";
            lblOxidation.Text = "+2,3";
            lblMelting.Text = "-";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "1.3";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 102 (No). Its log line reads "No Nobelium".
        /// </summary>
        private void Command117_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //No
            lblelement.Text = "No";
            lblnum.Text = "102";
            lblname.Text = "Nobelium";
            lblAtomic.Text = "(259)";
            lblOxidation.Text = "+2,3";
            lblMelting.Text = "-";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "1.3";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Shows element 103 (Lr), with oxidation "+3" and "-" in the other property labels.
        /// </summary>
        private void Command118_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Lr
            lblelement.Text = "Lr";
            lblnum.Text = "103";
            lblname.Text = "Lawrencium";
            lblAtomic.Text = "(262)";
            lblOxidation.Text = "+3";
            lblMelting.Text = "-";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "ARTIFICIALLY PREPARED";
            // Worked case: Label1 at "117" becomes "118". The log then ends with "Lr Lawrencium".
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        /// <summary>
        /// Builds ten lines: the symbol, number and name alone, then seven "caption: value" lines
        /// that pair Label2, Label3, Label4, Label5, Label6, Label30 and Label8 with the value
        /// labels. lblkind is not included. Setting Lines joins the array with newlines, and the
        /// replace then runs over the whole text, captions included. For N, the oxidation line ends
        /// ": +1 +2 +3 +4 +5".
        /// </summary>
        private void Button1_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            // The shown element's data, with the captions of the form, goes to the clipboard
            // through the hidden TextBox1.
            TextBox1.Lines = new string[] { lblelement.Text, lblnum.Text, lblname.Text,
                Label2.Text + ": " + lblAtomic.Text, Label3.Text + ": " + lblOxidation.Text,
                Label4.Text + ": " + lblMelting.Text, Label5.Text + ": " + lblBoiling.Text,
                Label6.Text + ": " + lblDensity.Text, Label30.Text + ": " + lblElectro.Text,
                Label8.Text + ": " + lblrad.Text };
            // As the labels draw it: a single '&' is a mnemonic marker, "&&" shows one '&'.
            TextBox1.Text = System.Text.RegularExpressions.Regex.Replace(TextBox1.Text, "&(&?)", "$1");
            // Clipboard.SetText throws on null or empty text, which cannot happen here because the
            // ": " literals are part of every line. It can still throw ExternalException if the
            // clipboard cannot be opened, and that exception leaves this handler.
            Clipboard.SetText(TextBox1.Text);
        }

        /// <summary>
        /// Runs whenever Label1.Text changes. The line logged is whatever symbol and name the
        /// labels hold at that moment, so a change to Label1 made outside the element handlers
        /// would also be logged.
        /// </summary>
        private void Label1_TextChanged(System.Object eventSender, System.EventArgs eventArgs)
        {
            // Every element handler steps Label1 last, so the labels show the checked element
            // here. Each check is kept, in order, in the hidden TextBox2.
            TextBox2.AppendText(lblelement.Text + " " + lblname.Text + Environment.NewLine);
        }

        /// <summary>
        /// Shows the log in TextBox2, one "symbol name" line per element click in click order, with
        /// Button2's own caption as the box title.
        /// </summary>
        private void Button2_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            // The text box is not cleared after showing it, so the log keeps every click since the
            // form opened, duplicates included.
            MessageBox.Show(TextBox2.Text, Button2.Text);
        }

        /// <summary>
        /// lblname.Text is put into the cmd command line as it is, without quoting. The names
        /// written by the element handlers here are single words of letters, so the address reaches
        /// start as one argument.
        /// </summary>
        private void Button3_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            // Opened the same way as mfalink: the article of the shown element's name.
            Interaction.Shell("cmd /c start https://en.wikipedia.org/wiki/" + lblname.Text, AppWinStyle.MinimizedFocus, false, -1);
        }

        /// <summary>
        /// Uses the same Shell call as Button3, but with a fixed address that does not depend on
        /// the element shown.
        /// </summary>
        private void mfalink_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            // With Wait set to false, Shell returns as soon as cmd starts, so the -1 timeout has
            // no effect, and the process id it returns is not kept.
            Interaction.Shell("cmd /c start http://www.vendor-site.example", AppWinStyle.MinimizedFocus, false, -1);
        }

        private void Form1_Load(System.Object sender, System.EventArgs e)
        {
        }

    }
}
