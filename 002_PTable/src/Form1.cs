using System;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Windows.Forms;

namespace PTable
{
    partial class Form1 : System.Windows.Forms.Form
    {
        public Form1()
        {
            InitializeComponent();
        }

        private void Command59_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Si
            lblelement.Text = "Si";
            // Every handler sets all eleven labels, even to "-", so no value from the previously
            // clicked element stays on screen. A new handler has to do the same.
            lblnum.Text = "14";
            lblname.Text = "Silicon";
            // Values are kept as display strings, not numbers, so that text such as "(289)" or "-"
            // shows exactly as written. Nothing here parses them.
            lblAtomic.Text = "28.0855";
            // With the Label's default UseMnemonic, '&' is not drawn; it underlines the character
            // after it. "2,&+4" therefore shows as "2,+4" with the '+' underlined. To show a
            // literal ampersand, write "&&".
            lblOxidation.Text = "2,&+4";
            lblMelting.Text = "1410";
            lblBoiling.Text = "2355";
            lblDensity.Text = "2.24";
            lblElectro.Text = "1.8";
            lblrad.Text = "1.17";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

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
            // This is the same counter step as in every handler. It runs last, so all the labels
            // are already filled when the count changes.
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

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

        private void Command63_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //UuQ
            lblelement.Text = "Uuq";
            lblnum.Text = "114";
            lblname.Text = "Ununquadium";
            // Parentheses are part of the displayed text. They are not parsed, and they show as
            // written.
            lblAtomic.Text = "(289)";
            lblOxidation.Text = "+4";
            // "-" is the placeholder for a value this table does not give. It is used for every
            // field that has no number.
            lblMelting.Text = "-";
            lblBoiling.Text = "-";
            lblDensity.Text = "-";
            lblElectro.Text = "-";
            lblrad.Text = "-";
            // lblkind takes free text, not a fixed set of values. Any string set here is shown as
            // written, so this longer one has to fit the label's width.
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        private void Command64_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //N
            lblelement.Text = "N";
            lblnum.Text = "7";
            lblname.Text = "Nitrogen";
            lblAtomic.Text = "14.00674";
            // Each '&' here is eaten as a mnemonic prefix. The label shows "+1 +2 +3 +4 +5", with
            // the first three '+' signs underlined.
            lblOxidation.Text = "&+1 &+2 &+3 +4 +5";
            lblMelting.Text = "-209.9";
            lblBoiling.Text = "-195.8";
            lblDensity.Text = "1.25";
            lblElectro.Text = "3.0";
            lblrad.Text = "0.74";
            lblkind.Text = "GAS";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        private void Command65_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //P
            lblelement.Text = "P";
            lblnum.Text = "15";
            lblname.Text = "Phosphorus";
            lblAtomic.Text = "30.97362";
            lblOxidation.Text = "&+3,5";
            lblMelting.Text = "44.1";
            lblBoiling.Text = "280";
            lblDensity.Text = "1.83";
            lblElectro.Text = "2.1";
            lblrad.Text = "1.10";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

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

        private void Command69_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            // This handler has no element comment above it, unlike the others. The symbol in
            // lblelement identifies it.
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
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        private void Command7_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Fr
            lblelement.Text = "Fr";
            lblnum.Text = "87";
            lblname.Text = "Francium";
            lblAtomic.Text = "(223)";
            lblOxidation.Text = "+1";
            // Parentheses appear in the melting and boiling fields too. Any field can hold them,
            // because all of them are plain text.
            lblMelting.Text = "(27)";
            lblBoiling.Text = "(677)";
            lblDensity.Text = "2.4";
            lblElectro.Text = "0.7";
            // A handler may mix real values and "-" placeholders. Only the fields set to "-" show
            // no value.
            lblrad.Text = "-";
            lblkind.Text = "LIQUID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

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
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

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

        private void Command77_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Cl
            lblelement.Text = "Cl";
            lblnum.Text = "17";
            lblname.Text = "Chlorine";
            lblAtomic.Text = "35.4527";
            // Only the first '&' acts as a mnemonic, and its following '+' is underlined. The
            // commas and the later '+' signs show as written.
            lblOxidation.Text = "&+1,+5,7";
            lblMelting.Text = "-100.9";
            lblBoiling.Text = "-34.6";
            lblDensity.Text = "3.214";
            lblElectro.Text = "3.0";
            lblrad.Text = "0.99";
            lblkind.Text = "GAS";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        private void Command78_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //Br
            lblelement.Text = "Br";
            lblnum.Text = "35";
            lblname.Text = "Bromine";
            lblAtomic.Text = "79.904";
            lblOxidation.Text = "&+1,+5";
            lblMelting.Text = "-7.2";
            lblBoiling.Text = "58.8";
            lblDensity.Text = "3.12";
            lblElectro.Text = "2.8";
            lblrad.Text = "1.14";
            lblkind.Text = "LIQUID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        private void Command79_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //I
            lblelement.Text = "I";
            lblnum.Text = "53";
            lblname.Text = "Iodine";
            lblAtomic.Text = "126.9045";
            lblOxidation.Text = "&+1,5,7";
            lblMelting.Text = "113.50";
            lblBoiling.Text = "184.35";
            lblDensity.Text = "4.94";
            lblElectro.Text = "2.5";
            lblrad.Text = "1.33";
            lblkind.Text = "SOLID";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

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
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

        private void Command80_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //At
            lblelement.Text = "At";
            lblnum.Text = "85";
            lblname.Text = "Astatine";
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

        private void Command82_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            //He
            lblelement.Text = "He";
            lblnum.Text = "2";
            lblname.Text = "Helium";
            lblAtomic.Text = "4.00260";
            // "0" is a literal value here, not a placeholder. It differs from "-", which means no
            // value is given.
            lblOxidation.Text = "0";
            lblMelting.Text = "-272.2";
            lblBoiling.Text = "-268.9";
            lblDensity.Text = "0.124";
            // The electronegativity and radius fields use "-" while the other fields still carry
            // numbers.
            lblElectro.Text = "-";
            lblrad.Text = "-";
            lblkind.Text = "GAS";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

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
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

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
            // This element gets the same kind text as 114 to 118 while its numeric fields are
            // filled in. lblkind does not depend on whether the other fields hold "-".
            lblkind.Text = "ARTIFICIALLY PREPARED";
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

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
            Label1.Text = Conversions.ToString(Conversions.ToDouble(Label1.Text) + 1);
        }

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

        private void mfalink_Click(System.Object eventSender, System.EventArgs eventArgs)
        {
            // The URL goes through "cmd /c start", so the default handler registered for http
            // opens it. The program starts no browser of its own. Wait is false, so Shell returns
            // at once with the cmd process id, which is discarded here. The -1 timeout only
            // matters when waiting. MinimizedFocus keeps the short-lived console window minimized.
            Interaction.Shell("cmd /c start http://www.vendor-site.example", AppWinStyle.MinimizedFocus, false, -1);
        }

        private void Form1_Load(System.Object sender, System.EventArgs e)
        {
        }

    }
}
