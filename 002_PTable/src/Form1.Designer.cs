using Microsoft.VisualBasic;
using System.Diagnostics;
using System.Drawing;
using System.Windows.Forms;
namespace PTable
{
	partial class Form1 : System.Windows.Forms.Form
	{

		//Required by the Windows Form Designer
		private System.ComponentModel.IContainer components;
		public System.Windows.Forms.ToolTip ToolTip1;
		public System.Windows.Forms.Button mfalink;
		public System.Windows.Forms.Button Button1;
		public System.Windows.Forms.Button Button2;
		public System.Windows.Forms.Button Button3;
		public System.Windows.Forms.Button Command1;
		public System.Windows.Forms.Button Command2;
		public System.Windows.Forms.Button Command3;
		public System.Windows.Forms.Button Command4;
		public System.Windows.Forms.Button Command5;
		public System.Windows.Forms.Button Command6;
		public System.Windows.Forms.Button Command7;
		public System.Windows.Forms.Button Command8;
		public System.Windows.Forms.Button Command9;
		public System.Windows.Forms.Button Command10;
		public System.Windows.Forms.Button Command11;
		public System.Windows.Forms.Button Command12;
		public System.Windows.Forms.Button Command13;
		public System.Windows.Forms.Button Command14;
		public System.Windows.Forms.Button Command15;
		public System.Windows.Forms.Button Command16;
		public System.Windows.Forms.Button Command17;
		public System.Windows.Forms.Button Command18;
		public System.Windows.Forms.Button Command19;
		public System.Windows.Forms.Button Command20;
		public System.Windows.Forms.Button Command21;
		public System.Windows.Forms.Button Command22;
		public System.Windows.Forms.Button Command23;
		public System.Windows.Forms.Button Command24;
		public System.Windows.Forms.Button Command25;
		public System.Windows.Forms.Button Command26;
		public System.Windows.Forms.Button Command27;
		public System.Windows.Forms.Button Command28;
		public System.Windows.Forms.Button Command29;
		public System.Windows.Forms.Button Command30;
		public System.Windows.Forms.Button Command31;
		public System.Windows.Forms.Button Command32;
		public System.Windows.Forms.Button Command33;
		public System.Windows.Forms.Button Command34;
		public System.Windows.Forms.Button Command35;
		public System.Windows.Forms.Button Command36;
		public System.Windows.Forms.Button Command37;
		public System.Windows.Forms.Button Command38;
		public System.Windows.Forms.Button Command39;
		public System.Windows.Forms.Button Command40;
		public System.Windows.Forms.Button Command41;
		public System.Windows.Forms.Button Command42;
		public System.Windows.Forms.Button Command43;
		public System.Windows.Forms.Button Command44;
		public System.Windows.Forms.Button Command45;
		public System.Windows.Forms.Button Command46;
		public System.Windows.Forms.Button Command47;
		public System.Windows.Forms.Button Command48;
		public System.Windows.Forms.Button Command49;
		public System.Windows.Forms.Button Command50;
		public System.Windows.Forms.Button Command51;
		public System.Windows.Forms.Button Command52;
		public System.Windows.Forms.Button Command53;
		public System.Windows.Forms.Button Command54;
		public System.Windows.Forms.Button Command55;
		public System.Windows.Forms.Button Command56;
		public System.Windows.Forms.Button Command57;
		public System.Windows.Forms.Button Command58;
		public System.Windows.Forms.Button Command59;
		public System.Windows.Forms.Button Command60;
		public System.Windows.Forms.Button Command61;
		public System.Windows.Forms.Button Command62;
		public System.Windows.Forms.Button Command63;
		public System.Windows.Forms.Button Command64;
		public System.Windows.Forms.Button Command65;
		public System.Windows.Forms.Button Command66;
		public System.Windows.Forms.Button Command67;
		public System.Windows.Forms.Button Command68;
		public System.Windows.Forms.Button Command69;
		public System.Windows.Forms.Button Command70;
		public System.Windows.Forms.Button Command71;
		public System.Windows.Forms.Button Command72;
		public System.Windows.Forms.Button Command73;
		public System.Windows.Forms.Button Command74;
		public System.Windows.Forms.Button Command75;
		public System.Windows.Forms.Button Command76;
		public System.Windows.Forms.Button Command77;
		public System.Windows.Forms.Button Command78;
		public System.Windows.Forms.Button Command79;
		public System.Windows.Forms.Button Command80;
		public System.Windows.Forms.Button Command81;
		public System.Windows.Forms.Button Command82;
		public System.Windows.Forms.Button Command83;
		public System.Windows.Forms.Button Command84;
		public System.Windows.Forms.Button Command85;
		public System.Windows.Forms.Button Command86;
		public System.Windows.Forms.Button Command87;
		public System.Windows.Forms.Button Command88;
		public System.Windows.Forms.Button Command89;
		public System.Windows.Forms.Button Command90;
		public System.Windows.Forms.Button Command91;
		public System.Windows.Forms.Button Command92;
		public System.Windows.Forms.Button Command93;
		public System.Windows.Forms.Button Command94;
		public System.Windows.Forms.Button Command95;
		public System.Windows.Forms.Button Command96;
		public System.Windows.Forms.Button Command97;
		public System.Windows.Forms.Button Command98;
		public System.Windows.Forms.Button Command99;
		public System.Windows.Forms.Button Command100;
		public System.Windows.Forms.Button Command101;
		public System.Windows.Forms.Button Command102;
		public System.Windows.Forms.Button Command103;
		public System.Windows.Forms.Button Command104;
		public System.Windows.Forms.Button Command105;
		public System.Windows.Forms.Button Command106;
		public System.Windows.Forms.Button Command107;
		public System.Windows.Forms.Button Command108;
		public System.Windows.Forms.Button Command109;
		public System.Windows.Forms.Button Command110;
		public System.Windows.Forms.Button Command111;
		public System.Windows.Forms.Button Command112;
		public System.Windows.Forms.Button Command113;
		public System.Windows.Forms.Button Command114;
		public System.Windows.Forms.Button Command115;
		public System.Windows.Forms.Button Command116;
		public System.Windows.Forms.Button Command117;
		public System.Windows.Forms.Button Command118;
		public System.Windows.Forms.Label Label4;
		public System.Windows.Forms.Label Label5;
		public System.Windows.Forms.Label lblAtomic;
		public System.Windows.Forms.Label lblOxidation;
		public System.Windows.Forms.Label lblMelting;
		public System.Windows.Forms.Label lblBoiling;
		public System.Windows.Forms.Label lblDensity;
		public System.Windows.Forms.Label lblElectro;
		public System.Windows.Forms.Label lblrad;
		public System.Windows.Forms.Label Label2;
		public System.Windows.Forms.Label Label3;
		public System.Windows.Forms.Label Label6;
		public System.Windows.Forms.Label Label30;
		public System.Windows.Forms.Label Label8;
		public System.Windows.Forms.Label lblkind;
		public System.Windows.Forms.Label lblnum;
		public System.Windows.Forms.Label lblname;
		public System.Windows.Forms.Label lblelement;
		public System.Windows.Forms.Label Label24;
		public System.Windows.Forms.Label Label25;
		public System.Windows.Forms.Label Label26;
		public System.Windows.Forms.Label Label27;
		public System.Windows.Forms.Label Label28;
		public System.Windows.Forms.Label Label38;
		public System.Windows.Forms.Label Label39;
		public System.Windows.Forms.Label Label11;
		public System.Windows.Forms.Label Label45;
		public System.Windows.Forms.Label Label46;
		public System.Windows.Forms.Label Label14;
		public System.Windows.Forms.Label Label15;
		public System.Windows.Forms.Label Label16;
		public System.Windows.Forms.Label Label17;
		public System.Windows.Forms.Label Label18;
		public System.Windows.Forms.Label Label19;
		public System.Windows.Forms.Label Label20;
		public System.Windows.Forms.Label Label21;
		public System.Windows.Forms.Label Label22;
		public System.Windows.Forms.Label Label23;
		public System.Windows.Forms.Label Label7;
		public System.Windows.Forms.Label Label31;
		public System.Windows.Forms.Label Label13;
		public System.Windows.Forms.Label Label37;
		public System.Windows.Forms.Label Label12;
		public System.Windows.Forms.Label Label36;
		public System.Windows.Forms.Label Label34;
		public System.Windows.Forms.Label Label35;
		public System.Windows.Forms.Label Label29;
		public System.Windows.Forms.Label Label47;
		public System.Windows.Forms.TextBox TextBox1;
		public System.Windows.Forms.TextBox TextBox2;
		public System.Windows.Forms.Label Label1;
		public System.Windows.Forms.ListBox ListBox1;
		[System.Diagnostics.DebuggerStepThrough()]
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Form1));
			this.ToolTip1 = new System.Windows.Forms.ToolTip(this.components);
			this.mfalink = new System.Windows.Forms.Button();
			this.Button1 = new System.Windows.Forms.Button();
			this.Button2 = new System.Windows.Forms.Button();
			this.Button3 = new System.Windows.Forms.Button();
			this.Command1 = new System.Windows.Forms.Button();
			this.Command2 = new System.Windows.Forms.Button();
			this.Command3 = new System.Windows.Forms.Button();
			this.Command4 = new System.Windows.Forms.Button();
			this.Command5 = new System.Windows.Forms.Button();
			this.Command6 = new System.Windows.Forms.Button();
			this.Command7 = new System.Windows.Forms.Button();
			this.Command8 = new System.Windows.Forms.Button();
			this.Command9 = new System.Windows.Forms.Button();
			this.Command10 = new System.Windows.Forms.Button();
			this.Command11 = new System.Windows.Forms.Button();
			this.Command12 = new System.Windows.Forms.Button();
			this.Command13 = new System.Windows.Forms.Button();
			this.Command14 = new System.Windows.Forms.Button();
			this.Command15 = new System.Windows.Forms.Button();
			this.Command16 = new System.Windows.Forms.Button();
			this.Command17 = new System.Windows.Forms.Button();
			this.Command18 = new System.Windows.Forms.Button();
			this.Command19 = new System.Windows.Forms.Button();
			this.Command20 = new System.Windows.Forms.Button();
			this.Command21 = new System.Windows.Forms.Button();
			this.Command22 = new System.Windows.Forms.Button();
			this.Command23 = new System.Windows.Forms.Button();
			this.Command24 = new System.Windows.Forms.Button();
			this.Command25 = new System.Windows.Forms.Button();
			this.Command26 = new System.Windows.Forms.Button();
			this.Command27 = new System.Windows.Forms.Button();
			this.Command28 = new System.Windows.Forms.Button();
			this.Command29 = new System.Windows.Forms.Button();
			this.Command30 = new System.Windows.Forms.Button();
			this.Command31 = new System.Windows.Forms.Button();
			this.Command32 = new System.Windows.Forms.Button();
			this.Command33 = new System.Windows.Forms.Button();
			this.Command34 = new System.Windows.Forms.Button();
			this.Command35 = new System.Windows.Forms.Button();
			this.Command36 = new System.Windows.Forms.Button();
			this.Command37 = new System.Windows.Forms.Button();
			this.Command38 = new System.Windows.Forms.Button();
			this.Command39 = new System.Windows.Forms.Button();
			this.Command40 = new System.Windows.Forms.Button();
			this.Command41 = new System.Windows.Forms.Button();
			this.Command42 = new System.Windows.Forms.Button();
			this.Command43 = new System.Windows.Forms.Button();
			this.Command44 = new System.Windows.Forms.Button();
			this.Command45 = new System.Windows.Forms.Button();
			this.Command46 = new System.Windows.Forms.Button();
			this.Command47 = new System.Windows.Forms.Button();
			this.Command48 = new System.Windows.Forms.Button();
			this.Command49 = new System.Windows.Forms.Button();
			this.Command50 = new System.Windows.Forms.Button();
			this.Command51 = new System.Windows.Forms.Button();
			this.Command52 = new System.Windows.Forms.Button();
			this.Command53 = new System.Windows.Forms.Button();
			this.Command54 = new System.Windows.Forms.Button();
			this.Command55 = new System.Windows.Forms.Button();
			this.Command56 = new System.Windows.Forms.Button();
			this.Command57 = new System.Windows.Forms.Button();
			this.Command58 = new System.Windows.Forms.Button();
			this.Command59 = new System.Windows.Forms.Button();
			this.Command60 = new System.Windows.Forms.Button();
			this.Command61 = new System.Windows.Forms.Button();
			this.Command62 = new System.Windows.Forms.Button();
			this.Command63 = new System.Windows.Forms.Button();
			this.Command64 = new System.Windows.Forms.Button();
			this.Command65 = new System.Windows.Forms.Button();
			this.Command66 = new System.Windows.Forms.Button();
			this.Command67 = new System.Windows.Forms.Button();
			this.Command68 = new System.Windows.Forms.Button();
			this.Command69 = new System.Windows.Forms.Button();
			this.Command70 = new System.Windows.Forms.Button();
			this.Command71 = new System.Windows.Forms.Button();
			this.Command72 = new System.Windows.Forms.Button();
			this.Command73 = new System.Windows.Forms.Button();
			this.Command74 = new System.Windows.Forms.Button();
			this.Command75 = new System.Windows.Forms.Button();
			this.Command76 = new System.Windows.Forms.Button();
			this.Command77 = new System.Windows.Forms.Button();
			this.Command78 = new System.Windows.Forms.Button();
			this.Command79 = new System.Windows.Forms.Button();
			this.Command80 = new System.Windows.Forms.Button();
			this.Command81 = new System.Windows.Forms.Button();
			this.Command82 = new System.Windows.Forms.Button();
			this.Command83 = new System.Windows.Forms.Button();
			this.Command84 = new System.Windows.Forms.Button();
			this.Command85 = new System.Windows.Forms.Button();
			this.Command86 = new System.Windows.Forms.Button();
			this.Command87 = new System.Windows.Forms.Button();
			this.Command88 = new System.Windows.Forms.Button();
			this.Command89 = new System.Windows.Forms.Button();
			this.Command90 = new System.Windows.Forms.Button();
			this.Command91 = new System.Windows.Forms.Button();
			this.Command92 = new System.Windows.Forms.Button();
			this.Command93 = new System.Windows.Forms.Button();
			this.Command94 = new System.Windows.Forms.Button();
			this.Command95 = new System.Windows.Forms.Button();
			this.Command96 = new System.Windows.Forms.Button();
			this.Command97 = new System.Windows.Forms.Button();
			this.Command98 = new System.Windows.Forms.Button();
			this.Command99 = new System.Windows.Forms.Button();
			this.Command100 = new System.Windows.Forms.Button();
			this.Command101 = new System.Windows.Forms.Button();
			this.Command102 = new System.Windows.Forms.Button();
			this.Command103 = new System.Windows.Forms.Button();
			this.Command104 = new System.Windows.Forms.Button();
			this.Command105 = new System.Windows.Forms.Button();
			this.Command106 = new System.Windows.Forms.Button();
			this.Command107 = new System.Windows.Forms.Button();
			this.Command108 = new System.Windows.Forms.Button();
			this.Command109 = new System.Windows.Forms.Button();
			this.Command110 = new System.Windows.Forms.Button();
			this.Command111 = new System.Windows.Forms.Button();
			this.Command112 = new System.Windows.Forms.Button();
			this.Command113 = new System.Windows.Forms.Button();
			this.Command114 = new System.Windows.Forms.Button();
			this.Command115 = new System.Windows.Forms.Button();
			this.Command116 = new System.Windows.Forms.Button();
			this.Command117 = new System.Windows.Forms.Button();
			this.Command118 = new System.Windows.Forms.Button();
			this.Label4 = new System.Windows.Forms.Label();
			this.Label5 = new System.Windows.Forms.Label();
			this.lblAtomic = new System.Windows.Forms.Label();
			this.lblOxidation = new System.Windows.Forms.Label();
			this.lblMelting = new System.Windows.Forms.Label();
			this.lblBoiling = new System.Windows.Forms.Label();
			this.lblDensity = new System.Windows.Forms.Label();
			this.lblElectro = new System.Windows.Forms.Label();
			this.lblrad = new System.Windows.Forms.Label();
			this.Label2 = new System.Windows.Forms.Label();
			this.Label3 = new System.Windows.Forms.Label();
			this.Label6 = new System.Windows.Forms.Label();
			this.Label30 = new System.Windows.Forms.Label();
			this.Label8 = new System.Windows.Forms.Label();
			this.lblkind = new System.Windows.Forms.Label();
			this.lblnum = new System.Windows.Forms.Label();
			this.lblname = new System.Windows.Forms.Label();
			this.lblelement = new System.Windows.Forms.Label();
			this.Label24 = new System.Windows.Forms.Label();
			this.Label25 = new System.Windows.Forms.Label();
			this.Label26 = new System.Windows.Forms.Label();
			this.Label27 = new System.Windows.Forms.Label();
			this.Label28 = new System.Windows.Forms.Label();
			this.Label38 = new System.Windows.Forms.Label();
			this.Label39 = new System.Windows.Forms.Label();
			this.Label11 = new System.Windows.Forms.Label();
			this.Label45 = new System.Windows.Forms.Label();
			this.Label46 = new System.Windows.Forms.Label();
			this.Label14 = new System.Windows.Forms.Label();
			this.Label15 = new System.Windows.Forms.Label();
			this.Label16 = new System.Windows.Forms.Label();
			this.Label17 = new System.Windows.Forms.Label();
			this.Label18 = new System.Windows.Forms.Label();
			this.Label19 = new System.Windows.Forms.Label();
			this.Label20 = new System.Windows.Forms.Label();
			this.Label21 = new System.Windows.Forms.Label();
			this.Label22 = new System.Windows.Forms.Label();
			this.Label23 = new System.Windows.Forms.Label();
			this.Label7 = new System.Windows.Forms.Label();
			this.Label31 = new System.Windows.Forms.Label();
			this.Label13 = new System.Windows.Forms.Label();
			this.Label37 = new System.Windows.Forms.Label();
			this.Label12 = new System.Windows.Forms.Label();
			this.Label36 = new System.Windows.Forms.Label();
			this.Label34 = new System.Windows.Forms.Label();
			this.Label35 = new System.Windows.Forms.Label();
			this.Label29 = new System.Windows.Forms.Label();
			this.Label47 = new System.Windows.Forms.Label();
			this.TextBox1 = new System.Windows.Forms.TextBox();
			this.TextBox2 = new System.Windows.Forms.TextBox();
			this.Label1 = new System.Windows.Forms.Label();
			this.ListBox1 = new System.Windows.Forms.ListBox();
			this.SuspendLayout();
			//
			//mfalink
			//
			this.mfalink.AutoSize = true;
			this.mfalink.BackColor = System.Drawing.SystemColors.Control;
			this.mfalink.Cursor = System.Windows.Forms.Cursors.Default;
			this.mfalink.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.mfalink.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
			this.mfalink.ForeColor = System.Drawing.SystemColors.ControlText;
			this.mfalink.Location = new System.Drawing.Point(851, 2);
			this.mfalink.Name = "mfalink";
			this.mfalink.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.mfalink.Size = new System.Drawing.Size(131, 26);
			this.mfalink.TabIndex = 182;
			this.mfalink.Text = "Sample Works Ltd.";
			this.ToolTip1.SetToolTip(this.mfalink, "Visit our website");
			this.mfalink.UseVisualStyleBackColor = false;
			this.mfalink.Click += new System.EventHandler(this.mfalink_Click);
			//
			//Button1
			//
			this.Button1.AutoSize = true;
			this.Button1.BackColor = System.Drawing.SystemColors.Control;
			this.Button1.Cursor = System.Windows.Forms.Cursors.Default;
			this.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Button1.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
			this.Button1.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Button1.Location = new System.Drawing.Point(731, 43);
			this.Button1.Name = "Button1";
			this.Button1.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Button1.Size = new System.Drawing.Size(51, 26);
			this.Button1.TabIndex = 215;
			this.Button1.Tag = "";
			this.Button1.Text = "COPY";
			this.ToolTip1.SetToolTip(this.Button1, "Copy data of the element to clipboard");
			this.Button1.UseVisualStyleBackColor = false;
			this.Button1.Click += new System.EventHandler(this.Button1_Click);
			//
			//Button2
			//
			this.Button2.AutoSize = true;
			this.Button2.BackColor = System.Drawing.SystemColors.Control;
			this.Button2.Cursor = System.Windows.Forms.Cursors.Default;
			this.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Button2.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
			this.Button2.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Button2.Location = new System.Drawing.Point(788, 43);
			this.Button2.Name = "Button2";
			this.Button2.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Button2.Size = new System.Drawing.Size(63, 26);
			this.Button2.TabIndex = 217;
			this.Button2.Tag = "";
			this.Button2.Text = "History";
			this.ToolTip1.SetToolTip(this.Button2, "Information of elements you have checked");
			this.Button2.UseVisualStyleBackColor = false;
			this.Button2.Click += new System.EventHandler(this.Button2_Click);
			//
			//Button3
			//
			this.Button3.AutoSize = true;
			this.Button3.BackColor = System.Drawing.SystemColors.Control;
			this.Button3.Cursor = System.Windows.Forms.Cursors.Default;
			this.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Button3.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
			this.Button3.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Button3.Location = new System.Drawing.Point(857, 43);
			this.Button3.Name = "Button3";
			this.Button3.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Button3.Size = new System.Drawing.Size(50, 26);
			this.Button3.TabIndex = 221;
			this.Button3.Tag = "";
			this.Button3.Text = "More";
			this.ToolTip1.SetToolTip(this.Button3, "More information about the selected element (on wikipedia)");
			this.Button3.UseVisualStyleBackColor = false;
			this.Button3.Click += new System.EventHandler(this.Button3_Click);
			//
			//Command1
			//
			this.Command1.BackColor = System.Drawing.Color.Red;
			this.Command1.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command1.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command1.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command1.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command1.Location = new System.Drawing.Point(1, 66);
			this.Command1.Name = "Command1";
			this.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command1.Size = new System.Drawing.Size(55, 46);
			this.Command1.TabIndex = 144;
			this.Command1.Text = "H";
			this.Command1.UseVisualStyleBackColor = false;
			this.Command1.Click += new System.EventHandler(this.Command1_Click);
			//
			//Command2
			//
			this.Command2.BackColor = System.Drawing.Color.Cyan;
			this.Command2.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command2.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command2.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command2.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command2.Location = new System.Drawing.Point(1, 111);
			this.Command2.Name = "Command2";
			this.Command2.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command2.Size = new System.Drawing.Size(55, 46);
			this.Command2.TabIndex = 143;
			this.Command2.Text = "Li";
			this.Command2.UseVisualStyleBackColor = false;
			this.Command2.Click += new System.EventHandler(this.Command2_Click);
			//
			//Command3
			//
			this.Command3.BackColor = System.Drawing.Color.Cyan;
			this.Command3.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command3.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command3.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command3.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command3.Location = new System.Drawing.Point(1, 156);
			this.Command3.Name = "Command3";
			this.Command3.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command3.Size = new System.Drawing.Size(55, 46);
			this.Command3.TabIndex = 142;
			this.Command3.Text = "Na";
			this.Command3.UseVisualStyleBackColor = false;
			this.Command3.Click += new System.EventHandler(this.Command3_Click);
			//
			//Command4
			//
			this.Command4.BackColor = System.Drawing.Color.Cyan;
			this.Command4.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command4.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command4.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command4.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command4.Location = new System.Drawing.Point(1, 201);
			this.Command4.Name = "Command4";
			this.Command4.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command4.Size = new System.Drawing.Size(55, 46);
			this.Command4.TabIndex = 141;
			this.Command4.Text = "K";
			this.Command4.UseVisualStyleBackColor = false;
			this.Command4.Click += new System.EventHandler(this.Command4_Click);
			//
			//Command5
			//
			this.Command5.BackColor = System.Drawing.Color.Cyan;
			this.Command5.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command5.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command5.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command5.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command5.Location = new System.Drawing.Point(1, 246);
			this.Command5.Name = "Command5";
			this.Command5.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command5.Size = new System.Drawing.Size(55, 46);
			this.Command5.TabIndex = 140;
			this.Command5.Text = "Rb";
			this.Command5.UseVisualStyleBackColor = false;
			this.Command5.Click += new System.EventHandler(this.Command5_Click);
			//
			//Command6
			//
			this.Command6.BackColor = System.Drawing.Color.Cyan;
			this.Command6.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command6.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command6.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command6.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command6.Location = new System.Drawing.Point(1, 291);
			this.Command6.Name = "Command6";
			this.Command6.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command6.Size = new System.Drawing.Size(55, 46);
			this.Command6.TabIndex = 139;
			this.Command6.Text = "Cs";
			this.Command6.UseVisualStyleBackColor = false;
			this.Command6.Click += new System.EventHandler(this.Command6_Click);
			//
			//Command7
			//
			this.Command7.BackColor = System.Drawing.Color.Cyan;
			this.Command7.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command7.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command7.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command7.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command7.Location = new System.Drawing.Point(1, 336);
			this.Command7.Name = "Command7";
			this.Command7.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command7.Size = new System.Drawing.Size(55, 46);
			this.Command7.TabIndex = 138;
			this.Command7.Text = "Fr";
			this.Command7.UseVisualStyleBackColor = false;
			this.Command7.Click += new System.EventHandler(this.Command7_Click);
			//
			//Command8
			//
			this.Command8.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command8.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command8.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command8.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command8.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command8.Location = new System.Drawing.Point(56, 111);
			this.Command8.Name = "Command8";
			this.Command8.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command8.Size = new System.Drawing.Size(55, 46);
			this.Command8.TabIndex = 137;
			this.Command8.Text = "Be";
			this.Command8.UseVisualStyleBackColor = false;
			this.Command8.Click += new System.EventHandler(this.Command8_Click);
			//
			//Command9
			//
			this.Command9.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command9.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command9.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command9.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command9.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command9.Location = new System.Drawing.Point(56, 156);
			this.Command9.Name = "Command9";
			this.Command9.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command9.Size = new System.Drawing.Size(55, 46);
			this.Command9.TabIndex = 136;
			this.Command9.Text = "Mg";
			this.Command9.UseVisualStyleBackColor = false;
			this.Command9.Click += new System.EventHandler(this.Command9_Click);
			//
			//Command10
			//
			this.Command10.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command10.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command10.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command10.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command10.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command10.Location = new System.Drawing.Point(56, 201);
			this.Command10.Name = "Command10";
			this.Command10.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command10.Size = new System.Drawing.Size(55, 46);
			this.Command10.TabIndex = 135;
			this.Command10.Text = "Ca";
			this.Command10.UseVisualStyleBackColor = false;
			this.Command10.Click += new System.EventHandler(this.Command10_Click);
			//
			//Command11
			//
			this.Command11.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command11.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command11.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command11.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command11.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command11.Location = new System.Drawing.Point(56, 246);
			this.Command11.Name = "Command11";
			this.Command11.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command11.Size = new System.Drawing.Size(55, 46);
			this.Command11.TabIndex = 134;
			this.Command11.Text = "Sr";
			this.Command11.UseVisualStyleBackColor = false;
			this.Command11.Click += new System.EventHandler(this.Command11_Click);
			//
			//Command12
			//
			this.Command12.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command12.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command12.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command12.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command12.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command12.Location = new System.Drawing.Point(56, 291);
			this.Command12.Name = "Command12";
			this.Command12.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command12.Size = new System.Drawing.Size(55, 46);
			this.Command12.TabIndex = 133;
			this.Command12.Text = "Ba";
			this.Command12.UseVisualStyleBackColor = false;
			this.Command12.Click += new System.EventHandler(this.Command12_Click);
			//
			//Command13
			//
			this.Command13.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command13.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command13.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command13.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command13.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command13.Location = new System.Drawing.Point(56, 336);
			this.Command13.Name = "Command13";
			this.Command13.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command13.Size = new System.Drawing.Size(55, 46);
			this.Command13.TabIndex = 132;
			this.Command13.Text = "Ra";
			this.Command13.UseVisualStyleBackColor = false;
			this.Command13.Click += new System.EventHandler(this.Command13_Click);
			//
			//Command14
			//
			this.Command14.BackColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Command14.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command14.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command14.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command14.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command14.Location = new System.Drawing.Point(111, 201);
			this.Command14.Name = "Command14";
			this.Command14.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command14.Size = new System.Drawing.Size(55, 46);
			this.Command14.TabIndex = 131;
			this.Command14.Text = "Sc";
			this.Command14.UseVisualStyleBackColor = false;
			this.Command14.Click += new System.EventHandler(this.Command14_Click);
			//
			//Command15
			//
			this.Command15.BackColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Command15.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command15.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command15.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command15.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command15.Location = new System.Drawing.Point(165, 201);
			this.Command15.Name = "Command15";
			this.Command15.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command15.Size = new System.Drawing.Size(55, 46);
			this.Command15.TabIndex = 130;
			this.Command15.Text = "Ti";
			this.Command15.UseVisualStyleBackColor = false;
			this.Command15.Click += new System.EventHandler(this.Command15_Click);
			//
			//Command16
			//
			this.Command16.BackColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Command16.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command16.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command16.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command16.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command16.Location = new System.Drawing.Point(219, 201);
			this.Command16.Name = "Command16";
			this.Command16.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command16.Size = new System.Drawing.Size(55, 46);
			this.Command16.TabIndex = 129;
			this.Command16.Text = "V";
			this.Command16.UseVisualStyleBackColor = false;
			this.Command16.Click += new System.EventHandler(this.Command16_Click);
			//
			//Command17
			//
			this.Command17.BackColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Command17.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command17.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command17.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command17.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command17.Location = new System.Drawing.Point(273, 201);
			this.Command17.Name = "Command17";
			this.Command17.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command17.Size = new System.Drawing.Size(55, 46);
			this.Command17.TabIndex = 128;
			this.Command17.Text = "Cr";
			this.Command17.UseVisualStyleBackColor = false;
			this.Command17.Click += new System.EventHandler(this.Command17_Click);
			//
			//Command18
			//
			this.Command18.BackColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Command18.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command18.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command18.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command18.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command18.Location = new System.Drawing.Point(327, 201);
			this.Command18.Name = "Command18";
			this.Command18.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command18.Size = new System.Drawing.Size(55, 46);
			this.Command18.TabIndex = 127;
			this.Command18.Text = "Mn";
			this.Command18.UseVisualStyleBackColor = false;
			this.Command18.Click += new System.EventHandler(this.Command18_Click);
			//
			//Command19
			//
			this.Command19.BackColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Command19.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command19.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command19.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command19.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command19.Location = new System.Drawing.Point(111, 246);
			this.Command19.Name = "Command19";
			this.Command19.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command19.Size = new System.Drawing.Size(55, 46);
			this.Command19.TabIndex = 126;
			this.Command19.Text = "Y";
			this.Command19.UseVisualStyleBackColor = false;
			this.Command19.Click += new System.EventHandler(this.Command19_Click);
			//
			//Command20
			//
			this.Command20.BackColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Command20.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command20.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command20.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command20.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command20.Location = new System.Drawing.Point(165, 246);
			this.Command20.Name = "Command20";
			this.Command20.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command20.Size = new System.Drawing.Size(55, 46);
			this.Command20.TabIndex = 125;
			this.Command20.Text = "Zr";
			this.Command20.UseVisualStyleBackColor = false;
			this.Command20.Click += new System.EventHandler(this.Command20_Click);
			//
			//Command21
			//
			this.Command21.BackColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Command21.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command21.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command21.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command21.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command21.Location = new System.Drawing.Point(219, 246);
			this.Command21.Name = "Command21";
			this.Command21.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command21.Size = new System.Drawing.Size(55, 46);
			this.Command21.TabIndex = 124;
			this.Command21.Text = "Nb";
			this.Command21.UseVisualStyleBackColor = false;
			this.Command21.Click += new System.EventHandler(this.Command21_Click);
			//
			//Command22
			//
			this.Command22.BackColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Command22.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command22.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command22.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command22.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command22.Location = new System.Drawing.Point(273, 246);
			this.Command22.Name = "Command22";
			this.Command22.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command22.Size = new System.Drawing.Size(55, 46);
			this.Command22.TabIndex = 123;
			this.Command22.Text = "Mo";
			this.Command22.UseVisualStyleBackColor = false;
			this.Command22.Click += new System.EventHandler(this.Command22_Click);
			//
			//Command23
			//
			this.Command23.BackColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Command23.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command23.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command23.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command23.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command23.Location = new System.Drawing.Point(327, 246);
			this.Command23.Name = "Command23";
			this.Command23.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command23.Size = new System.Drawing.Size(55, 46);
			this.Command23.TabIndex = 122;
			this.Command23.Text = "Tc";
			this.Command23.UseVisualStyleBackColor = false;
			this.Command23.Click += new System.EventHandler(this.Command23_Click);
			//
			//Command24
			//
			this.Command24.BackColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Command24.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command24.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command24.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command24.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command24.Location = new System.Drawing.Point(165, 291);
			this.Command24.Name = "Command24";
			this.Command24.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command24.Size = new System.Drawing.Size(55, 46);
			this.Command24.TabIndex = 121;
			this.Command24.Text = "Hf";
			this.Command24.UseVisualStyleBackColor = false;
			this.Command24.Click += new System.EventHandler(this.Command24_Click);
			//
			//Command25
			//
			this.Command25.BackColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Command25.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command25.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command25.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command25.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command25.Location = new System.Drawing.Point(219, 291);
			this.Command25.Name = "Command25";
			this.Command25.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command25.Size = new System.Drawing.Size(55, 46);
			this.Command25.TabIndex = 120;
			this.Command25.Text = "Ta";
			this.Command25.UseVisualStyleBackColor = false;
			this.Command25.Click += new System.EventHandler(this.Command25_Click);
			//
			//Command26
			//
			this.Command26.BackColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Command26.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command26.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command26.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command26.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command26.Location = new System.Drawing.Point(273, 291);
			this.Command26.Name = "Command26";
			this.Command26.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command26.Size = new System.Drawing.Size(55, 46);
			this.Command26.TabIndex = 119;
			this.Command26.Text = "W";
			this.Command26.UseVisualStyleBackColor = false;
			this.Command26.Click += new System.EventHandler(this.Command26_Click);
			//
			//Command27
			//
			this.Command27.BackColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Command27.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command27.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command27.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command27.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command27.Location = new System.Drawing.Point(327, 291);
			this.Command27.Name = "Command27";
			this.Command27.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command27.Size = new System.Drawing.Size(55, 46);
			this.Command27.TabIndex = 118;
			this.Command27.Text = "Re";
			this.Command27.UseVisualStyleBackColor = false;
			this.Command27.Click += new System.EventHandler(this.Command27_Click);
			//
			//Command28
			//
			this.Command28.BackColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Command28.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command28.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command28.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command28.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command28.Location = new System.Drawing.Point(165, 336);
			this.Command28.Name = "Command28";
			this.Command28.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command28.Size = new System.Drawing.Size(55, 46);
			this.Command28.TabIndex = 117;
			this.Command28.Text = "Rf";
			this.Command28.UseVisualStyleBackColor = false;
			this.Command28.Click += new System.EventHandler(this.Command28_Click);
			//
			//Command29
			//
			this.Command29.BackColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Command29.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command29.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command29.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command29.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command29.Location = new System.Drawing.Point(219, 336);
			this.Command29.Name = "Command29";
			this.Command29.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command29.Size = new System.Drawing.Size(55, 46);
			this.Command29.TabIndex = 116;
			this.Command29.Text = "Db";
			this.Command29.UseVisualStyleBackColor = false;
			this.Command29.Click += new System.EventHandler(this.Command29_Click);
			//
			//Command30
			//
			this.Command30.BackColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Command30.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command30.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command30.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command30.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command30.Location = new System.Drawing.Point(273, 336);
			this.Command30.Name = "Command30";
			this.Command30.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command30.Size = new System.Drawing.Size(55, 46);
			this.Command30.TabIndex = 115;
			this.Command30.Text = "Sg";
			this.Command30.UseVisualStyleBackColor = false;
			this.Command30.Click += new System.EventHandler(this.Command30_Click);
			//
			//Command31
			//
			this.Command31.BackColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Command31.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command31.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command31.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command31.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command31.Location = new System.Drawing.Point(327, 336);
			this.Command31.Name = "Command31";
			this.Command31.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command31.Size = new System.Drawing.Size(55, 46);
			this.Command31.TabIndex = 114;
			this.Command31.Text = "Bh";
			this.Command31.UseVisualStyleBackColor = false;
			this.Command31.Click += new System.EventHandler(this.Command31_Click);
			//
			//Command32
			//
			this.Command32.BackColor = System.Drawing.Color.Yellow;
			this.Command32.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command32.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command32.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command32.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command32.Location = new System.Drawing.Point(382, 201);
			this.Command32.Name = "Command32";
			this.Command32.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command32.Size = new System.Drawing.Size(55, 46);
			this.Command32.TabIndex = 113;
			this.Command32.Text = "Fe";
			this.Command32.UseVisualStyleBackColor = false;
			this.Command32.Click += new System.EventHandler(this.Command32_Click);
			//
			//Command33
			//
			this.Command33.BackColor = System.Drawing.Color.Yellow;
			this.Command33.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command33.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command33.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command33.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command33.Location = new System.Drawing.Point(436, 201);
			this.Command33.Name = "Command33";
			this.Command33.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command33.Size = new System.Drawing.Size(55, 46);
			this.Command33.TabIndex = 112;
			this.Command33.Text = "Co";
			this.Command33.UseVisualStyleBackColor = false;
			this.Command33.Click += new System.EventHandler(this.Command33_Click);
			//
			//Command34
			//
			this.Command34.BackColor = System.Drawing.Color.Yellow;
			this.Command34.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command34.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command34.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command34.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command34.Location = new System.Drawing.Point(490, 201);
			this.Command34.Name = "Command34";
			this.Command34.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command34.Size = new System.Drawing.Size(55, 46);
			this.Command34.TabIndex = 111;
			this.Command34.Text = "Ni";
			this.Command34.UseVisualStyleBackColor = false;
			this.Command34.Click += new System.EventHandler(this.Command34_Click);
			//
			//Command35
			//
			this.Command35.BackColor = System.Drawing.Color.Yellow;
			this.Command35.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command35.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command35.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command35.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command35.Location = new System.Drawing.Point(544, 201);
			this.Command35.Name = "Command35";
			this.Command35.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command35.Size = new System.Drawing.Size(55, 46);
			this.Command35.TabIndex = 110;
			this.Command35.Text = "Cu";
			this.Command35.UseVisualStyleBackColor = false;
			this.Command35.Click += new System.EventHandler(this.Command35_Click);
			//
			//Command36
			//
			this.Command36.BackColor = System.Drawing.Color.Yellow;
			this.Command36.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command36.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command36.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command36.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command36.Location = new System.Drawing.Point(598, 201);
			this.Command36.Name = "Command36";
			this.Command36.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command36.Size = new System.Drawing.Size(55, 46);
			this.Command36.TabIndex = 109;
			this.Command36.Text = "Zn";
			this.Command36.UseVisualStyleBackColor = false;
			this.Command36.Click += new System.EventHandler(this.Command36_Click);
			//
			//Command37
			//
			this.Command37.BackColor = System.Drawing.Color.Yellow;
			this.Command37.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command37.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command37.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command37.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command37.Location = new System.Drawing.Point(382, 246);
			this.Command37.Name = "Command37";
			this.Command37.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command37.Size = new System.Drawing.Size(55, 46);
			this.Command37.TabIndex = 108;
			this.Command37.Text = "Ru";
			this.Command37.UseVisualStyleBackColor = false;
			this.Command37.Click += new System.EventHandler(this.Command37_Click);
			//
			//Command38
			//
			this.Command38.BackColor = System.Drawing.Color.Yellow;
			this.Command38.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command38.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command38.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command38.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command38.Location = new System.Drawing.Point(436, 246);
			this.Command38.Name = "Command38";
			this.Command38.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command38.Size = new System.Drawing.Size(55, 46);
			this.Command38.TabIndex = 107;
			this.Command38.Text = "Rh";
			this.Command38.UseVisualStyleBackColor = false;
			this.Command38.Click += new System.EventHandler(this.Command38_Click);
			//
			//Command39
			//
			this.Command39.BackColor = System.Drawing.Color.Yellow;
			this.Command39.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command39.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command39.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command39.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command39.Location = new System.Drawing.Point(490, 246);
			this.Command39.Name = "Command39";
			this.Command39.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command39.Size = new System.Drawing.Size(55, 46);
			this.Command39.TabIndex = 106;
			this.Command39.Text = "Pd";
			this.Command39.UseVisualStyleBackColor = false;
			this.Command39.Click += new System.EventHandler(this.Command39_Click);
			//
			//Command40
			//
			this.Command40.BackColor = System.Drawing.Color.Yellow;
			this.Command40.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command40.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command40.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command40.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command40.Location = new System.Drawing.Point(544, 246);
			this.Command40.Name = "Command40";
			this.Command40.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command40.Size = new System.Drawing.Size(55, 46);
			this.Command40.TabIndex = 105;
			this.Command40.Text = "Ag";
			this.Command40.UseVisualStyleBackColor = false;
			this.Command40.Click += new System.EventHandler(this.Command40_Click);
			//
			//Command41
			//
			this.Command41.BackColor = System.Drawing.Color.Yellow;
			this.Command41.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command41.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command41.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command41.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command41.Location = new System.Drawing.Point(598, 246);
			this.Command41.Name = "Command41";
			this.Command41.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command41.Size = new System.Drawing.Size(55, 46);
			this.Command41.TabIndex = 104;
			this.Command41.Text = "Cd";
			this.Command41.UseVisualStyleBackColor = false;
			this.Command41.Click += new System.EventHandler(this.Command41_Click);
			//
			//Command42
			//
			this.Command42.BackColor = System.Drawing.Color.Yellow;
			this.Command42.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command42.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command42.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command42.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command42.Location = new System.Drawing.Point(382, 291);
			this.Command42.Name = "Command42";
			this.Command42.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command42.Size = new System.Drawing.Size(55, 46);
			this.Command42.TabIndex = 103;
			this.Command42.Text = "Os";
			this.Command42.UseVisualStyleBackColor = false;
			this.Command42.Click += new System.EventHandler(this.Command42_Click);
			//
			//Command43
			//
			this.Command43.BackColor = System.Drawing.Color.Yellow;
			this.Command43.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command43.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command43.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command43.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command43.Location = new System.Drawing.Point(436, 291);
			this.Command43.Name = "Command43";
			this.Command43.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command43.Size = new System.Drawing.Size(55, 46);
			this.Command43.TabIndex = 102;
			this.Command43.Text = "Ir";
			this.Command43.UseVisualStyleBackColor = false;
			this.Command43.Click += new System.EventHandler(this.Command43_Click);
			//
			//Command44
			//
			this.Command44.BackColor = System.Drawing.Color.Yellow;
			this.Command44.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command44.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command44.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command44.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command44.Location = new System.Drawing.Point(490, 291);
			this.Command44.Name = "Command44";
			this.Command44.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command44.Size = new System.Drawing.Size(55, 46);
			this.Command44.TabIndex = 101;
			this.Command44.Text = "Pt";
			this.Command44.UseVisualStyleBackColor = false;
			this.Command44.Click += new System.EventHandler(this.Command44_Click);
			//
			//Command45
			//
			this.Command45.BackColor = System.Drawing.Color.Yellow;
			this.Command45.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command45.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command45.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command45.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command45.Location = new System.Drawing.Point(544, 291);
			this.Command45.Name = "Command45";
			this.Command45.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command45.Size = new System.Drawing.Size(55, 46);
			this.Command45.TabIndex = 100;
			this.Command45.Text = "Au";
			this.Command45.UseVisualStyleBackColor = false;
			this.Command45.Click += new System.EventHandler(this.Command45_Click);
			//
			//Command46
			//
			this.Command46.BackColor = System.Drawing.Color.Yellow;
			this.Command46.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command46.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command46.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command46.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command46.Location = new System.Drawing.Point(598, 291);
			this.Command46.Name = "Command46";
			this.Command46.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command46.Size = new System.Drawing.Size(55, 46);
			this.Command46.TabIndex = 99;
			this.Command46.Text = "Hg";
			this.Command46.UseVisualStyleBackColor = false;
			this.Command46.Click += new System.EventHandler(this.Command46_Click);
			//
			//Command47
			//
			this.Command47.BackColor = System.Drawing.Color.Yellow;
			this.Command47.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command47.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command47.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command47.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command47.Location = new System.Drawing.Point(382, 336);
			this.Command47.Name = "Command47";
			this.Command47.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command47.Size = new System.Drawing.Size(55, 46);
			this.Command47.TabIndex = 98;
			this.Command47.Text = "Hs";
			this.Command47.UseVisualStyleBackColor = false;
			this.Command47.Click += new System.EventHandler(this.Command47_Click);
			//
			//Command48
			//
			this.Command48.BackColor = System.Drawing.Color.Yellow;
			this.Command48.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command48.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command48.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command48.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command48.Location = new System.Drawing.Point(436, 336);
			this.Command48.Name = "Command48";
			this.Command48.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command48.Size = new System.Drawing.Size(55, 46);
			this.Command48.TabIndex = 97;
			this.Command48.Text = "Mt";
			this.Command48.UseVisualStyleBackColor = false;
			this.Command48.Click += new System.EventHandler(this.Command48_Click);
			//
			//Command49
			//
			this.Command49.BackColor = System.Drawing.Color.Yellow;
			this.Command49.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command49.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command49.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command49.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command49.Location = new System.Drawing.Point(490, 336);
			this.Command49.Name = "Command49";
			this.Command49.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command49.Size = new System.Drawing.Size(55, 46);
			this.Command49.TabIndex = 96;
			this.Command49.Text = "Ds";
			this.Command49.UseVisualStyleBackColor = false;
			this.Command49.Click += new System.EventHandler(this.Command49_Click);
			//
			//Command50
			//
			this.Command50.BackColor = System.Drawing.Color.Yellow;
			this.Command50.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command50.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command50.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command50.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command50.Location = new System.Drawing.Point(544, 336);
			this.Command50.Name = "Command50";
			this.Command50.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command50.Size = new System.Drawing.Size(55, 46);
			this.Command50.TabIndex = 95;
			this.Command50.Text = "Uuu";
			this.Command50.UseVisualStyleBackColor = false;
			this.Command50.Click += new System.EventHandler(this.Command50_Click);
			//
			//Command51
			//
			this.Command51.BackColor = System.Drawing.Color.Yellow;
			this.Command51.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command51.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command51.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command51.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command51.Location = new System.Drawing.Point(598, 336);
			this.Command51.Name = "Command51";
			this.Command51.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command51.Size = new System.Drawing.Size(55, 46);
			this.Command51.TabIndex = 94;
			this.Command51.Text = "Uub";
			this.Command51.UseVisualStyleBackColor = false;
			this.Command51.Click += new System.EventHandler(this.Command51_Click);
			//
			//Command52
			//
			this.Command52.BackColor = System.Drawing.Color.FromArgb(192, 255, 255);
			this.Command52.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command52.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command52.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command52.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command52.Location = new System.Drawing.Point(653, 111);
			this.Command52.Name = "Command52";
			this.Command52.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command52.Size = new System.Drawing.Size(55, 46);
			this.Command52.TabIndex = 93;
			this.Command52.Text = "B";
			this.Command52.UseVisualStyleBackColor = false;
			this.Command52.Click += new System.EventHandler(this.Command52_Click);
			//
			//Command53
			//
			this.Command53.BackColor = System.Drawing.Color.FromArgb(192, 255, 255);
			this.Command53.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command53.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command53.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command53.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command53.Location = new System.Drawing.Point(653, 156);
			this.Command53.Name = "Command53";
			this.Command53.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command53.Size = new System.Drawing.Size(55, 46);
			this.Command53.TabIndex = 92;
			this.Command53.Text = "Al";
			this.Command53.UseVisualStyleBackColor = false;
			this.Command53.Click += new System.EventHandler(this.Command53_Click);
			//
			//Command54
			//
			this.Command54.BackColor = System.Drawing.Color.FromArgb(192, 255, 255);
			this.Command54.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command54.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command54.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command54.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command54.Location = new System.Drawing.Point(653, 201);
			this.Command54.Name = "Command54";
			this.Command54.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command54.Size = new System.Drawing.Size(55, 46);
			this.Command54.TabIndex = 91;
			this.Command54.Text = "Ga";
			this.Command54.UseVisualStyleBackColor = false;
			this.Command54.Click += new System.EventHandler(this.Command54_Click);
			//
			//Command55
			//
			this.Command55.BackColor = System.Drawing.Color.FromArgb(192, 255, 255);
			this.Command55.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command55.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command55.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command55.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command55.Location = new System.Drawing.Point(653, 246);
			this.Command55.Name = "Command55";
			this.Command55.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command55.Size = new System.Drawing.Size(55, 46);
			this.Command55.TabIndex = 90;
			this.Command55.Text = "In";
			this.Command55.UseVisualStyleBackColor = false;
			this.Command55.Click += new System.EventHandler(this.Command55_Click);
			//
			//Command56
			//
			this.Command56.BackColor = System.Drawing.Color.FromArgb(192, 255, 255);
			this.Command56.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command56.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command56.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command56.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command56.Location = new System.Drawing.Point(653, 291);
			this.Command56.Name = "Command56";
			this.Command56.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command56.Size = new System.Drawing.Size(55, 46);
			this.Command56.TabIndex = 89;
			this.Command56.Text = "Tl";
			this.Command56.UseVisualStyleBackColor = false;
			this.Command56.Click += new System.EventHandler(this.Command56_Click);
			//
			//Command57
			//
			this.Command57.BackColor = System.Drawing.Color.FromArgb(192, 255, 255);
			this.Command57.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command57.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command57.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command57.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command57.Location = new System.Drawing.Point(653, 336);
			this.Command57.Name = "Command57";
			this.Command57.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command57.Size = new System.Drawing.Size(55, 46);
			this.Command57.TabIndex = 88;
			this.Command57.Text = "Uut";
			this.Command57.UseVisualStyleBackColor = false;
			this.Command57.Click += new System.EventHandler(this.Command57_Click);
			//
			//Command58
			//
			this.Command58.BackColor = System.Drawing.Color.Green;
			this.Command58.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command58.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command58.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command58.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command58.Location = new System.Drawing.Point(708, 111);
			this.Command58.Name = "Command58";
			this.Command58.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command58.Size = new System.Drawing.Size(55, 46);
			this.Command58.TabIndex = 87;
			this.Command58.Text = "C";
			this.Command58.UseVisualStyleBackColor = false;
			this.Command58.Click += new System.EventHandler(this.Command58_Click);
			//
			//Command59
			//
			this.Command59.BackColor = System.Drawing.Color.Green;
			this.Command59.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command59.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command59.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command59.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command59.Location = new System.Drawing.Point(708, 156);
			this.Command59.Name = "Command59";
			this.Command59.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command59.Size = new System.Drawing.Size(55, 46);
			this.Command59.TabIndex = 86;
			this.Command59.Text = "Si";
			this.Command59.UseVisualStyleBackColor = false;
			this.Command59.Click += new System.EventHandler(this.Command59_Click);
			//
			//Command60
			//
			this.Command60.BackColor = System.Drawing.Color.Green;
			this.Command60.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command60.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command60.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command60.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command60.Location = new System.Drawing.Point(708, 201);
			this.Command60.Name = "Command60";
			this.Command60.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command60.Size = new System.Drawing.Size(55, 46);
			this.Command60.TabIndex = 85;
			this.Command60.Text = "Ge";
			this.Command60.UseVisualStyleBackColor = false;
			this.Command60.Click += new System.EventHandler(this.Command60_Click);
			//
			//Command61
			//
			this.Command61.BackColor = System.Drawing.Color.Green;
			this.Command61.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command61.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command61.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command61.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command61.Location = new System.Drawing.Point(708, 246);
			this.Command61.Name = "Command61";
			this.Command61.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command61.Size = new System.Drawing.Size(55, 46);
			this.Command61.TabIndex = 84;
			this.Command61.Text = "Sn";
			this.Command61.UseVisualStyleBackColor = false;
			this.Command61.Click += new System.EventHandler(this.Command61_Click);
			//
			//Command62
			//
			this.Command62.BackColor = System.Drawing.Color.Green;
			this.Command62.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command62.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command62.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command62.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command62.Location = new System.Drawing.Point(708, 291);
			this.Command62.Name = "Command62";
			this.Command62.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command62.Size = new System.Drawing.Size(55, 46);
			this.Command62.TabIndex = 83;
			this.Command62.Text = "Pb";
			this.Command62.UseVisualStyleBackColor = false;
			this.Command62.Click += new System.EventHandler(this.Command62_Click);
			//
			//Command63
			//
			this.Command63.BackColor = System.Drawing.Color.Green;
			this.Command63.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command63.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command63.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command63.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command63.Location = new System.Drawing.Point(708, 336);
			this.Command63.Name = "Command63";
			this.Command63.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command63.Size = new System.Drawing.Size(55, 46);
			this.Command63.TabIndex = 82;
			this.Command63.Text = "Uuq";
			this.Command63.UseVisualStyleBackColor = false;
			this.Command63.Click += new System.EventHandler(this.Command63_Click);
			//
			//Command64
			//
			this.Command64.BackColor = System.Drawing.Color.FromArgb(255, 192, 192);
			this.Command64.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command64.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command64.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command64.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command64.Location = new System.Drawing.Point(763, 111);
			this.Command64.Name = "Command64";
			this.Command64.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command64.Size = new System.Drawing.Size(55, 46);
			this.Command64.TabIndex = 81;
			this.Command64.Text = "N";
			this.Command64.UseVisualStyleBackColor = false;
			this.Command64.Click += new System.EventHandler(this.Command64_Click);
			//
			//Command65
			//
			this.Command65.BackColor = System.Drawing.Color.FromArgb(255, 192, 192);
			this.Command65.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command65.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command65.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command65.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command65.Location = new System.Drawing.Point(763, 156);
			this.Command65.Name = "Command65";
			this.Command65.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command65.Size = new System.Drawing.Size(55, 46);
			this.Command65.TabIndex = 80;
			this.Command65.Text = "P";
			this.Command65.UseVisualStyleBackColor = false;
			this.Command65.Click += new System.EventHandler(this.Command65_Click);
			//
			//Command66
			//
			this.Command66.BackColor = System.Drawing.Color.FromArgb(255, 192, 192);
			this.Command66.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command66.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command66.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command66.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command66.Location = new System.Drawing.Point(763, 201);
			this.Command66.Name = "Command66";
			this.Command66.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command66.Size = new System.Drawing.Size(55, 46);
			this.Command66.TabIndex = 79;
			this.Command66.Text = "As";
			this.Command66.UseVisualStyleBackColor = false;
			this.Command66.Click += new System.EventHandler(this.Command66_Click);
			//
			//Command67
			//
			this.Command67.BackColor = System.Drawing.Color.FromArgb(255, 192, 192);
			this.Command67.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command67.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command67.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command67.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command67.Location = new System.Drawing.Point(763, 246);
			this.Command67.Name = "Command67";
			this.Command67.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command67.Size = new System.Drawing.Size(55, 46);
			this.Command67.TabIndex = 78;
			this.Command67.Text = "Sb";
			this.Command67.UseVisualStyleBackColor = false;
			this.Command67.Click += new System.EventHandler(this.Command67_Click);
			//
			//Command68
			//
			this.Command68.BackColor = System.Drawing.Color.FromArgb(255, 192, 192);
			this.Command68.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command68.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command68.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command68.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command68.Location = new System.Drawing.Point(763, 291);
			this.Command68.Name = "Command68";
			this.Command68.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command68.Size = new System.Drawing.Size(55, 46);
			this.Command68.TabIndex = 77;
			this.Command68.Text = "Bi";
			this.Command68.UseVisualStyleBackColor = false;
			this.Command68.Click += new System.EventHandler(this.Command68_Click);
			//
			//Command69
			//
			this.Command69.BackColor = System.Drawing.Color.FromArgb(255, 192, 192);
			this.Command69.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command69.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command69.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command69.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command69.Location = new System.Drawing.Point(763, 336);
			this.Command69.Name = "Command69";
			this.Command69.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command69.Size = new System.Drawing.Size(55, 46);
			this.Command69.TabIndex = 76;
			this.Command69.Text = "Uup";
			this.Command69.UseVisualStyleBackColor = false;
			this.Command69.Click += new System.EventHandler(this.Command69_Click);
			//
			//Command70
			//
			this.Command70.BackColor = System.Drawing.Color.FromArgb(255, 224, 192);
			this.Command70.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command70.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command70.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command70.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command70.Location = new System.Drawing.Point(818, 111);
			this.Command70.Name = "Command70";
			this.Command70.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command70.Size = new System.Drawing.Size(55, 46);
			this.Command70.TabIndex = 75;
			this.Command70.Text = "O";
			this.Command70.UseVisualStyleBackColor = false;
			this.Command70.Click += new System.EventHandler(this.Command70_Click);
			//
			//Command71
			//
			this.Command71.BackColor = System.Drawing.Color.FromArgb(255, 224, 192);
			this.Command71.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command71.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command71.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command71.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command71.Location = new System.Drawing.Point(818, 156);
			this.Command71.Name = "Command71";
			this.Command71.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command71.Size = new System.Drawing.Size(55, 46);
			this.Command71.TabIndex = 74;
			this.Command71.Text = "S";
			this.Command71.UseVisualStyleBackColor = false;
			this.Command71.Click += new System.EventHandler(this.Command71_Click);
			//
			//Command72
			//
			this.Command72.BackColor = System.Drawing.Color.FromArgb(255, 224, 192);
			this.Command72.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command72.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command72.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command72.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command72.Location = new System.Drawing.Point(818, 201);
			this.Command72.Name = "Command72";
			this.Command72.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command72.Size = new System.Drawing.Size(55, 46);
			this.Command72.TabIndex = 73;
			this.Command72.Text = "Se";
			this.Command72.UseVisualStyleBackColor = false;
			this.Command72.Click += new System.EventHandler(this.Command72_Click);
			//
			//Command73
			//
			this.Command73.BackColor = System.Drawing.Color.FromArgb(255, 224, 192);
			this.Command73.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command73.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command73.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command73.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command73.Location = new System.Drawing.Point(818, 246);
			this.Command73.Name = "Command73";
			this.Command73.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command73.Size = new System.Drawing.Size(55, 46);
			this.Command73.TabIndex = 72;
			this.Command73.Text = "Te";
			this.Command73.UseVisualStyleBackColor = false;
			this.Command73.Click += new System.EventHandler(this.Command73_Click);
			//
			//Command74
			//
			this.Command74.BackColor = System.Drawing.Color.FromArgb(255, 224, 192);
			this.Command74.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command74.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command74.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command74.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command74.Location = new System.Drawing.Point(818, 291);
			this.Command74.Name = "Command74";
			this.Command74.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command74.Size = new System.Drawing.Size(55, 46);
			this.Command74.TabIndex = 71;
			this.Command74.Text = "Po";
			this.Command74.UseVisualStyleBackColor = false;
			this.Command74.Click += new System.EventHandler(this.Command74_Click);
			//
			//Command75
			//
			this.Command75.BackColor = System.Drawing.Color.FromArgb(255, 224, 192);
			this.Command75.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command75.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command75.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command75.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command75.Location = new System.Drawing.Point(818, 336);
			this.Command75.Name = "Command75";
			this.Command75.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command75.Size = new System.Drawing.Size(55, 46);
			this.Command75.TabIndex = 70;
			this.Command75.Text = "Uuh";
			this.Command75.UseVisualStyleBackColor = false;
			this.Command75.Click += new System.EventHandler(this.Command75_Click);
			//
			//Command76
			//
			this.Command76.BackColor = System.Drawing.Color.FromArgb(128, 128, 128);
			this.Command76.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command76.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command76.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command76.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command76.Location = new System.Drawing.Point(873, 111);
			this.Command76.Name = "Command76";
			this.Command76.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command76.Size = new System.Drawing.Size(55, 46);
			this.Command76.TabIndex = 69;
			this.Command76.Text = "F";
			this.Command76.UseVisualStyleBackColor = false;
			this.Command76.Click += new System.EventHandler(this.Command76_Click);
			//
			//Command77
			//
			this.Command77.BackColor = System.Drawing.Color.FromArgb(128, 128, 128);
			this.Command77.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command77.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command77.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command77.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command77.Location = new System.Drawing.Point(873, 156);
			this.Command77.Name = "Command77";
			this.Command77.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command77.Size = new System.Drawing.Size(55, 46);
			this.Command77.TabIndex = 68;
			this.Command77.Text = "Cl";
			this.Command77.UseVisualStyleBackColor = false;
			this.Command77.Click += new System.EventHandler(this.Command77_Click);
			//
			//Command78
			//
			this.Command78.BackColor = System.Drawing.Color.FromArgb(128, 128, 128);
			this.Command78.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command78.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command78.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command78.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command78.Location = new System.Drawing.Point(873, 201);
			this.Command78.Name = "Command78";
			this.Command78.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command78.Size = new System.Drawing.Size(55, 46);
			this.Command78.TabIndex = 67;
			this.Command78.Text = "Br";
			this.Command78.UseVisualStyleBackColor = false;
			this.Command78.Click += new System.EventHandler(this.Command78_Click);
			//
			//Command79
			//
			this.Command79.BackColor = System.Drawing.Color.FromArgb(128, 128, 128);
			this.Command79.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command79.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command79.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command79.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command79.Location = new System.Drawing.Point(873, 246);
			this.Command79.Name = "Command79";
			this.Command79.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command79.Size = new System.Drawing.Size(55, 46);
			this.Command79.TabIndex = 66;
			this.Command79.Text = "I";
			this.Command79.UseVisualStyleBackColor = false;
			this.Command79.Click += new System.EventHandler(this.Command79_Click);
			//
			//Command80
			//
			this.Command80.BackColor = System.Drawing.Color.FromArgb(128, 128, 128);
			this.Command80.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command80.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command80.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command80.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command80.Location = new System.Drawing.Point(873, 291);
			this.Command80.Name = "Command80";
			this.Command80.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command80.Size = new System.Drawing.Size(55, 46);
			this.Command80.TabIndex = 65;
			this.Command80.Text = "At";
			this.Command80.UseVisualStyleBackColor = false;
			this.Command80.Click += new System.EventHandler(this.Command80_Click);
			//
			//Command81
			//
			this.Command81.BackColor = System.Drawing.Color.FromArgb(128, 128, 128);
			this.Command81.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command81.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command81.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command81.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command81.Location = new System.Drawing.Point(873, 336);
			this.Command81.Name = "Command81";
			this.Command81.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command81.Size = new System.Drawing.Size(55, 46);
			this.Command81.TabIndex = 64;
			this.Command81.Text = "Uus";
			this.Command81.UseVisualStyleBackColor = false;
			this.Command81.Click += new System.EventHandler(this.Command81_Click);
			//
			//Command82
			//
			this.Command82.BackColor = System.Drawing.Color.Red;
			this.Command82.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command82.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command82.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command82.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command82.Location = new System.Drawing.Point(928, 66);
			this.Command82.Name = "Command82";
			this.Command82.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command82.Size = new System.Drawing.Size(55, 46);
			this.Command82.TabIndex = 63;
			this.Command82.Text = "He";
			this.Command82.UseVisualStyleBackColor = false;
			this.Command82.Click += new System.EventHandler(this.Command82_Click);
			//
			//Command83
			//
			this.Command83.BackColor = System.Drawing.Color.Red;
			this.Command83.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command83.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command83.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command83.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command83.Location = new System.Drawing.Point(928, 111);
			this.Command83.Name = "Command83";
			this.Command83.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command83.Size = new System.Drawing.Size(55, 46);
			this.Command83.TabIndex = 62;
			this.Command83.Text = "Ne";
			this.Command83.UseVisualStyleBackColor = false;
			this.Command83.Click += new System.EventHandler(this.Command83_Click);
			//
			//Command84
			//
			this.Command84.BackColor = System.Drawing.Color.Red;
			this.Command84.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command84.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command84.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command84.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command84.Location = new System.Drawing.Point(928, 156);
			this.Command84.Name = "Command84";
			this.Command84.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command84.Size = new System.Drawing.Size(55, 46);
			this.Command84.TabIndex = 61;
			this.Command84.Text = "Ar";
			this.Command84.UseVisualStyleBackColor = false;
			this.Command84.Click += new System.EventHandler(this.Command84_Click);
			//
			//Command85
			//
			this.Command85.BackColor = System.Drawing.Color.Red;
			this.Command85.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command85.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command85.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command85.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command85.Location = new System.Drawing.Point(928, 201);
			this.Command85.Name = "Command85";
			this.Command85.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command85.Size = new System.Drawing.Size(55, 46);
			this.Command85.TabIndex = 60;
			this.Command85.Text = "Kr";
			this.Command85.UseVisualStyleBackColor = false;
			this.Command85.Click += new System.EventHandler(this.Command85_Click);
			//
			//Command86
			//
			this.Command86.BackColor = System.Drawing.Color.Red;
			this.Command86.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command86.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command86.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command86.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command86.Location = new System.Drawing.Point(928, 246);
			this.Command86.Name = "Command86";
			this.Command86.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command86.Size = new System.Drawing.Size(55, 46);
			this.Command86.TabIndex = 59;
			this.Command86.Text = "Xe";
			this.Command86.UseVisualStyleBackColor = false;
			this.Command86.Click += new System.EventHandler(this.Command86_Click);
			//
			//Command87
			//
			this.Command87.BackColor = System.Drawing.Color.Red;
			this.Command87.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command87.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command87.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command87.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command87.Location = new System.Drawing.Point(928, 291);
			this.Command87.Name = "Command87";
			this.Command87.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command87.Size = new System.Drawing.Size(55, 46);
			this.Command87.TabIndex = 58;
			this.Command87.Text = "Rn";
			this.Command87.UseVisualStyleBackColor = false;
			this.Command87.Click += new System.EventHandler(this.Command87_Click);
			//
			//Command88
			//
			this.Command88.BackColor = System.Drawing.Color.Red;
			this.Command88.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command88.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command88.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command88.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command88.Location = new System.Drawing.Point(928, 336);
			this.Command88.Name = "Command88";
			this.Command88.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command88.Size = new System.Drawing.Size(55, 46);
			this.Command88.TabIndex = 57;
			this.Command88.Text = "Uuo";
			this.Command88.UseVisualStyleBackColor = false;
			this.Command88.Click += new System.EventHandler(this.Command88_Click);
			//
			//Command89
			//
			this.Command89.BackColor = System.Drawing.Color.FromArgb(255, 128, 0);
			this.Command89.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command89.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command89.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command89.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command89.Location = new System.Drawing.Point(116, 382);
			this.Command89.Name = "Command89";
			this.Command89.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command89.Size = new System.Drawing.Size(55, 46);
			this.Command89.TabIndex = 56;
			this.Command89.Text = "La";
			this.Command89.UseVisualStyleBackColor = false;
			this.Command89.Click += new System.EventHandler(this.Command89_Click);
			//
			//Command90
			//
			this.Command90.BackColor = System.Drawing.Color.FromArgb(255, 128, 0);
			this.Command90.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command90.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command90.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command90.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command90.Location = new System.Drawing.Point(170, 382);
			this.Command90.Name = "Command90";
			this.Command90.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command90.Size = new System.Drawing.Size(55, 46);
			this.Command90.TabIndex = 55;
			this.Command90.Text = "Ce";
			this.Command90.UseVisualStyleBackColor = false;
			this.Command90.Click += new System.EventHandler(this.Command90_Click);
			//
			//Command91
			//
			this.Command91.BackColor = System.Drawing.Color.FromArgb(255, 128, 0);
			this.Command91.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command91.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command91.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command91.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command91.Location = new System.Drawing.Point(224, 382);
			this.Command91.Name = "Command91";
			this.Command91.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command91.Size = new System.Drawing.Size(55, 46);
			this.Command91.TabIndex = 54;
			this.Command91.Text = "Pr";
			this.Command91.UseVisualStyleBackColor = false;
			this.Command91.Click += new System.EventHandler(this.Command91_Click);
			//
			//Command92
			//
			this.Command92.BackColor = System.Drawing.Color.FromArgb(255, 128, 0);
			this.Command92.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command92.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command92.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command92.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command92.Location = new System.Drawing.Point(278, 382);
			this.Command92.Name = "Command92";
			this.Command92.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command92.Size = new System.Drawing.Size(55, 46);
			this.Command92.TabIndex = 53;
			this.Command92.Text = "Nd";
			this.Command92.UseVisualStyleBackColor = false;
			this.Command92.Click += new System.EventHandler(this.Command92_Click);
			//
			//Command93
			//
			this.Command93.BackColor = System.Drawing.Color.FromArgb(255, 128, 0);
			this.Command93.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command93.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command93.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command93.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command93.Location = new System.Drawing.Point(332, 382);
			this.Command93.Name = "Command93";
			this.Command93.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command93.Size = new System.Drawing.Size(55, 46);
			this.Command93.TabIndex = 52;
			this.Command93.Text = "Pm";
			this.Command93.UseVisualStyleBackColor = false;
			this.Command93.Click += new System.EventHandler(this.Command93_Click);
			//
			//Command94
			//
			this.Command94.BackColor = System.Drawing.Color.FromArgb(255, 128, 0);
			this.Command94.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command94.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command94.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command94.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command94.Location = new System.Drawing.Point(386, 382);
			this.Command94.Name = "Command94";
			this.Command94.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command94.Size = new System.Drawing.Size(55, 46);
			this.Command94.TabIndex = 51;
			this.Command94.Text = "Sm";
			this.Command94.UseVisualStyleBackColor = false;
			this.Command94.Click += new System.EventHandler(this.Command94_Click);
			//
			//Command95
			//
			this.Command95.BackColor = System.Drawing.Color.FromArgb(255, 128, 0);
			this.Command95.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command95.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command95.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command95.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command95.Location = new System.Drawing.Point(440, 382);
			this.Command95.Name = "Command95";
			this.Command95.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command95.Size = new System.Drawing.Size(55, 46);
			this.Command95.TabIndex = 50;
			this.Command95.Text = "Eu";
			this.Command95.UseVisualStyleBackColor = false;
			this.Command95.Click += new System.EventHandler(this.Command95_Click);
			//
			//Command96
			//
			this.Command96.BackColor = System.Drawing.Color.FromArgb(255, 128, 0);
			this.Command96.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command96.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command96.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command96.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command96.Location = new System.Drawing.Point(494, 382);
			this.Command96.Name = "Command96";
			this.Command96.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command96.Size = new System.Drawing.Size(55, 46);
			this.Command96.TabIndex = 49;
			this.Command96.Text = "Gd";
			this.Command96.UseVisualStyleBackColor = false;
			this.Command96.Click += new System.EventHandler(this.Command96_Click);
			//
			//Command97
			//
			this.Command97.BackColor = System.Drawing.Color.FromArgb(255, 128, 0);
			this.Command97.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command97.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command97.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command97.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command97.Location = new System.Drawing.Point(548, 382);
			this.Command97.Name = "Command97";
			this.Command97.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command97.Size = new System.Drawing.Size(55, 46);
			this.Command97.TabIndex = 48;
			this.Command97.Text = "Tb";
			this.Command97.UseVisualStyleBackColor = false;
			this.Command97.Click += new System.EventHandler(this.Command97_Click);
			//
			//Command98
			//
			this.Command98.BackColor = System.Drawing.Color.FromArgb(255, 128, 0);
			this.Command98.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command98.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command98.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command98.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command98.Location = new System.Drawing.Point(602, 382);
			this.Command98.Name = "Command98";
			this.Command98.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command98.Size = new System.Drawing.Size(55, 46);
			this.Command98.TabIndex = 47;
			this.Command98.Text = "Dy";
			this.Command98.UseVisualStyleBackColor = false;
			this.Command98.Click += new System.EventHandler(this.Command98_Click);
			//
			//Command99
			//
			this.Command99.BackColor = System.Drawing.Color.FromArgb(255, 128, 0);
			this.Command99.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command99.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command99.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command99.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command99.Location = new System.Drawing.Point(656, 382);
			this.Command99.Name = "Command99";
			this.Command99.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command99.Size = new System.Drawing.Size(55, 46);
			this.Command99.TabIndex = 46;
			this.Command99.Text = "Ho";
			this.Command99.UseVisualStyleBackColor = false;
			this.Command99.Click += new System.EventHandler(this.Command99_Click);
			//
			//Command100
			//
			this.Command100.BackColor = System.Drawing.Color.FromArgb(255, 128, 0);
			this.Command100.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command100.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command100.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command100.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command100.Location = new System.Drawing.Point(710, 382);
			this.Command100.Name = "Command100";
			this.Command100.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command100.Size = new System.Drawing.Size(55, 46);
			this.Command100.TabIndex = 45;
			this.Command100.Text = "Er";
			this.Command100.UseVisualStyleBackColor = false;
			this.Command100.Click += new System.EventHandler(this.Command100_Click);
			//
			//Command101
			//
			this.Command101.BackColor = System.Drawing.Color.FromArgb(255, 128, 0);
			this.Command101.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command101.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command101.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command101.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command101.Location = new System.Drawing.Point(764, 382);
			this.Command101.Name = "Command101";
			this.Command101.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command101.Size = new System.Drawing.Size(55, 46);
			this.Command101.TabIndex = 44;
			this.Command101.Text = "Tm";
			this.Command101.UseVisualStyleBackColor = false;
			this.Command101.Click += new System.EventHandler(this.Command101_Click);
			//
			//Command102
			//
			this.Command102.BackColor = System.Drawing.Color.FromArgb(255, 128, 0);
			this.Command102.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command102.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command102.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command102.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command102.Location = new System.Drawing.Point(818, 382);
			this.Command102.Name = "Command102";
			this.Command102.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command102.Size = new System.Drawing.Size(55, 46);
			this.Command102.TabIndex = 43;
			this.Command102.Text = "Yb";
			this.Command102.UseVisualStyleBackColor = false;
			this.Command102.Click += new System.EventHandler(this.Command102_Click);
			//
			//Command103
			//
			this.Command103.BackColor = System.Drawing.Color.FromArgb(255, 128, 0);
			this.Command103.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command103.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command103.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command103.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command103.Location = new System.Drawing.Point(872, 382);
			this.Command103.Name = "Command103";
			this.Command103.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command103.Size = new System.Drawing.Size(55, 46);
			this.Command103.TabIndex = 42;
			this.Command103.Text = "Lu";
			this.Command103.UseVisualStyleBackColor = false;
			this.Command103.Click += new System.EventHandler(this.Command103_Click);
			//
			//Command104
			//
			this.Command104.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command104.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command104.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command104.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command104.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command104.Location = new System.Drawing.Point(116, 427);
			this.Command104.Name = "Command104";
			this.Command104.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command104.Size = new System.Drawing.Size(55, 46);
			this.Command104.TabIndex = 41;
			this.Command104.Text = "Ac";
			this.Command104.UseVisualStyleBackColor = false;
			this.Command104.Click += new System.EventHandler(this.Command104_Click);
			//
			//Command105
			//
			this.Command105.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command105.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command105.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command105.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command105.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command105.Location = new System.Drawing.Point(170, 427);
			this.Command105.Name = "Command105";
			this.Command105.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command105.Size = new System.Drawing.Size(55, 46);
			this.Command105.TabIndex = 40;
			this.Command105.Text = "Th";
			this.Command105.UseVisualStyleBackColor = false;
			this.Command105.Click += new System.EventHandler(this.Command105_Click);
			//
			//Command106
			//
			this.Command106.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command106.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command106.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command106.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command106.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command106.Location = new System.Drawing.Point(224, 427);
			this.Command106.Name = "Command106";
			this.Command106.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command106.Size = new System.Drawing.Size(55, 46);
			this.Command106.TabIndex = 39;
			this.Command106.Text = "Pa";
			this.Command106.UseVisualStyleBackColor = false;
			this.Command106.Click += new System.EventHandler(this.Command106_Click);
			//
			//Command107
			//
			this.Command107.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command107.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command107.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command107.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command107.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command107.Location = new System.Drawing.Point(278, 427);
			this.Command107.Name = "Command107";
			this.Command107.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command107.Size = new System.Drawing.Size(55, 46);
			this.Command107.TabIndex = 38;
			this.Command107.Text = "U";
			this.Command107.UseVisualStyleBackColor = false;
			this.Command107.Click += new System.EventHandler(this.Command107_Click);
			//
			//Command108
			//
			this.Command108.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command108.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command108.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command108.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command108.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command108.Location = new System.Drawing.Point(332, 427);
			this.Command108.Name = "Command108";
			this.Command108.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command108.Size = new System.Drawing.Size(55, 46);
			this.Command108.TabIndex = 37;
			this.Command108.Text = "Np";
			this.Command108.UseVisualStyleBackColor = false;
			this.Command108.Click += new System.EventHandler(this.Command108_Click);
			//
			//Command109
			//
			this.Command109.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command109.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command109.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command109.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command109.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command109.Location = new System.Drawing.Point(386, 427);
			this.Command109.Name = "Command109";
			this.Command109.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command109.Size = new System.Drawing.Size(55, 46);
			this.Command109.TabIndex = 36;
			this.Command109.Text = "Pu";
			this.Command109.UseVisualStyleBackColor = false;
			this.Command109.Click += new System.EventHandler(this.Command109_Click);
			//
			//Command110
			//
			this.Command110.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command110.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command110.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command110.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command110.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command110.Location = new System.Drawing.Point(440, 427);
			this.Command110.Name = "Command110";
			this.Command110.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command110.Size = new System.Drawing.Size(55, 46);
			this.Command110.TabIndex = 35;
			this.Command110.Text = "Am";
			this.Command110.UseVisualStyleBackColor = false;
			this.Command110.Click += new System.EventHandler(this.Command110_Click);
			//
			//Command111
			//
			this.Command111.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command111.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command111.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command111.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command111.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command111.Location = new System.Drawing.Point(494, 427);
			this.Command111.Name = "Command111";
			this.Command111.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command111.Size = new System.Drawing.Size(55, 46);
			this.Command111.TabIndex = 34;
			this.Command111.Text = "Cm";
			this.Command111.UseVisualStyleBackColor = false;
			this.Command111.Click += new System.EventHandler(this.Command111_Click);
			//
			//Command112
			//
			this.Command112.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command112.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command112.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command112.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command112.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command112.Location = new System.Drawing.Point(548, 427);
			this.Command112.Name = "Command112";
			this.Command112.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command112.Size = new System.Drawing.Size(55, 46);
			this.Command112.TabIndex = 33;
			this.Command112.Text = "Bk";
			this.Command112.UseVisualStyleBackColor = false;
			this.Command112.Click += new System.EventHandler(this.Command112_Click);
			//
			//Command113
			//
			this.Command113.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command113.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command113.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command113.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command113.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command113.Location = new System.Drawing.Point(602, 427);
			this.Command113.Name = "Command113";
			this.Command113.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command113.Size = new System.Drawing.Size(55, 46);
			this.Command113.TabIndex = 32;
			this.Command113.Text = "Cf";
			this.Command113.UseVisualStyleBackColor = false;
			this.Command113.Click += new System.EventHandler(this.Command113_Click);
			//
			//Command114
			//
			this.Command114.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command114.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command114.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command114.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command114.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command114.Location = new System.Drawing.Point(656, 427);
			this.Command114.Name = "Command114";
			this.Command114.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command114.Size = new System.Drawing.Size(55, 46);
			this.Command114.TabIndex = 31;
			this.Command114.Text = "Es";
			this.Command114.UseVisualStyleBackColor = false;
			this.Command114.Click += new System.EventHandler(this.Command114_Click);
			//
			//Command115
			//
			this.Command115.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command115.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command115.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command115.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command115.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command115.Location = new System.Drawing.Point(710, 427);
			this.Command115.Name = "Command115";
			this.Command115.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command115.Size = new System.Drawing.Size(55, 46);
			this.Command115.TabIndex = 30;
			this.Command115.Text = "Fm";
			this.Command115.UseVisualStyleBackColor = false;
			this.Command115.Click += new System.EventHandler(this.Command115_Click);
			//
			//Command116
			//
			this.Command116.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command116.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command116.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command116.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command116.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command116.Location = new System.Drawing.Point(764, 427);
			this.Command116.Name = "Command116";
			this.Command116.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command116.Size = new System.Drawing.Size(55, 46);
			this.Command116.TabIndex = 29;
			this.Command116.Text = "Md";
			this.Command116.UseVisualStyleBackColor = false;
			this.Command116.Click += new System.EventHandler(this.Command116_Click);
			//
			//Command117
			//
			this.Command117.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command117.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command117.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command117.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command117.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command117.Location = new System.Drawing.Point(818, 427);
			this.Command117.Name = "Command117";
			this.Command117.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command117.Size = new System.Drawing.Size(55, 46);
			this.Command117.TabIndex = 28;
			this.Command117.Text = "No";
			this.Command117.UseVisualStyleBackColor = false;
			this.Command117.Click += new System.EventHandler(this.Command117_Click);
			//
			//Command118
			//
			this.Command118.BackColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Command118.Cursor = System.Windows.Forms.Cursors.Default;
			this.Command118.FlatStyle = System.Windows.Forms.FlatStyle.Flat;
			this.Command118.Font = new System.Drawing.Font("Tahoma", 12.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Command118.ForeColor = System.Drawing.SystemColors.ControlText;
			this.Command118.Location = new System.Drawing.Point(872, 427);
			this.Command118.Name = "Command118";
			this.Command118.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Command118.Size = new System.Drawing.Size(55, 46);
			this.Command118.TabIndex = 27;
			this.Command118.Text = "Lr";
			this.Command118.UseVisualStyleBackColor = false;
			this.Command118.Click += new System.EventHandler(this.Command118_Click);
			//
			//Label4
			//
			this.Label4.AutoSize = true;
			this.Label4.BackColor = System.Drawing.Color.Transparent;
			this.Label4.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label4.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label4.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64);
			this.Label4.Location = new System.Drawing.Point(533, 64);
			this.Label4.Name = "Label4";
			this.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label4.Size = new System.Drawing.Size(81, 16);
			this.Label4.TabIndex = 14;
			this.Label4.Text = "Melting point";
			//
			//Label5
			//
			this.Label5.AutoSize = true;
			this.Label5.BackColor = System.Drawing.Color.Transparent;
			this.Label5.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label5.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label5.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64);
			this.Label5.Location = new System.Drawing.Point(533, 83);
			this.Label5.Name = "Label5";
			this.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label5.Size = new System.Drawing.Size(77, 16);
			this.Label5.TabIndex = 13;
			this.Label5.Text = "Boiling point";
			//
			//lblAtomic
			//
			this.lblAtomic.BackColor = System.Drawing.Color.Transparent;
			this.lblAtomic.Cursor = System.Windows.Forms.Cursors.Default;
			this.lblAtomic.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblAtomic.ForeColor = System.Drawing.SystemColors.ActiveBorder;
			this.lblAtomic.Location = new System.Drawing.Point(440, 27);
			this.lblAtomic.Name = "lblAtomic";
			this.lblAtomic.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.lblAtomic.Size = new System.Drawing.Size(84, 15);
			this.lblAtomic.TabIndex = 23;
			this.lblAtomic.TextAlign = System.Drawing.ContentAlignment.TopRight;
			//
			//lblOxidation
			//
			this.lblOxidation.BackColor = System.Drawing.Color.Transparent;
			this.lblOxidation.Cursor = System.Windows.Forms.Cursors.Default;
			this.lblOxidation.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblOxidation.ForeColor = System.Drawing.SystemColors.ActiveBorder;
			this.lblOxidation.Location = new System.Drawing.Point(443, 46);
			this.lblOxidation.Name = "lblOxidation";
			this.lblOxidation.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.lblOxidation.Size = new System.Drawing.Size(81, 15);
			this.lblOxidation.TabIndex = 22;
			this.lblOxidation.TextAlign = System.Drawing.ContentAlignment.TopRight;
			//
			//lblMelting
			//
			this.lblMelting.BackColor = System.Drawing.Color.Transparent;
			this.lblMelting.Cursor = System.Windows.Forms.Cursors.Default;
			this.lblMelting.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblMelting.ForeColor = System.Drawing.SystemColors.ActiveBorder;
			this.lblMelting.Location = new System.Drawing.Point(443, 64);
			this.lblMelting.Name = "lblMelting";
			this.lblMelting.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.lblMelting.Size = new System.Drawing.Size(81, 15);
			this.lblMelting.TabIndex = 21;
			this.lblMelting.TextAlign = System.Drawing.ContentAlignment.TopRight;
			//
			//lblBoiling
			//
			this.lblBoiling.BackColor = System.Drawing.Color.Transparent;
			this.lblBoiling.Cursor = System.Windows.Forms.Cursors.Default;
			this.lblBoiling.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblBoiling.ForeColor = System.Drawing.SystemColors.ActiveBorder;
			this.lblBoiling.Location = new System.Drawing.Point(443, 83);
			this.lblBoiling.Name = "lblBoiling";
			this.lblBoiling.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.lblBoiling.Size = new System.Drawing.Size(81, 15);
			this.lblBoiling.TabIndex = 20;
			this.lblBoiling.TextAlign = System.Drawing.ContentAlignment.TopRight;
			//
			//lblDensity
			//
			this.lblDensity.BackColor = System.Drawing.Color.Transparent;
			this.lblDensity.Cursor = System.Windows.Forms.Cursors.Default;
			this.lblDensity.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblDensity.ForeColor = System.Drawing.SystemColors.ActiveBorder;
			this.lblDensity.Location = new System.Drawing.Point(443, 101);
			this.lblDensity.Name = "lblDensity";
			this.lblDensity.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.lblDensity.Size = new System.Drawing.Size(81, 15);
			this.lblDensity.TabIndex = 19;
			this.lblDensity.TextAlign = System.Drawing.ContentAlignment.TopRight;
			//
			//lblElectro
			//
			this.lblElectro.BackColor = System.Drawing.Color.Transparent;
			this.lblElectro.Cursor = System.Windows.Forms.Cursors.Default;
			this.lblElectro.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblElectro.ForeColor = System.Drawing.SystemColors.ActiveBorder;
			this.lblElectro.Location = new System.Drawing.Point(443, 120);
			this.lblElectro.Name = "lblElectro";
			this.lblElectro.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.lblElectro.Size = new System.Drawing.Size(81, 15);
			this.lblElectro.TabIndex = 18;
			this.lblElectro.TextAlign = System.Drawing.ContentAlignment.TopRight;
			//
			//lblrad
			//
			this.lblrad.BackColor = System.Drawing.Color.Transparent;
			this.lblrad.Cursor = System.Windows.Forms.Cursors.Default;
			this.lblrad.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblrad.ForeColor = System.Drawing.SystemColors.ActiveBorder;
			this.lblrad.Location = new System.Drawing.Point(443, 138);
			this.lblrad.Name = "lblrad";
			this.lblrad.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.lblrad.Size = new System.Drawing.Size(81, 15);
			this.lblrad.TabIndex = 17;
			this.lblrad.TextAlign = System.Drawing.ContentAlignment.TopRight;
			//
			//Label2
			//
			this.Label2.AutoSize = true;
			this.Label2.BackColor = System.Drawing.Color.Transparent;
			this.Label2.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label2.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label2.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64);
			this.Label2.Location = new System.Drawing.Point(533, 27);
			this.Label2.Name = "Label2";
			this.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label2.Size = new System.Drawing.Size(91, 16);
			this.Label2.TabIndex = 16;
			this.Label2.Text = "Atomic Weight";
			//
			//Label3
			//
			this.Label3.AutoSize = true;
			this.Label3.BackColor = System.Drawing.Color.Transparent;
			this.Label3.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label3.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label3.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64);
			this.Label3.Location = new System.Drawing.Point(533, 46);
			this.Label3.Name = "Label3";
			this.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label3.Size = new System.Drawing.Size(95, 16);
			this.Label3.TabIndex = 15;
			this.Label3.Text = "Oxidation State";
			//
			//Label6
			//
			this.Label6.AutoSize = true;
			this.Label6.BackColor = System.Drawing.Color.Transparent;
			this.Label6.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label6.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label6.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64);
			this.Label6.Location = new System.Drawing.Point(533, 101);
			this.Label6.Name = "Label6";
			this.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label6.Size = new System.Drawing.Size(49, 16);
			this.Label6.TabIndex = 12;
			this.Label6.Text = "Density";
			//
			//Label30
			//
			this.Label30.AutoSize = true;
			this.Label30.BackColor = System.Drawing.Color.Transparent;
			this.Label30.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label30.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label30.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64);
			this.Label30.Location = new System.Drawing.Point(533, 120);
			this.Label30.Name = "Label30";
			this.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label30.Size = new System.Drawing.Size(101, 16);
			this.Label30.TabIndex = 11;
			this.Label30.Text = "Electronegativity";
			//
			//Label8
			//
			this.Label8.AutoSize = true;
			this.Label8.BackColor = System.Drawing.Color.Transparent;
			this.Label8.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label8.Font = new System.Drawing.Font("Tahoma", 9.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label8.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64);
			this.Label8.Location = new System.Drawing.Point(533, 138);
			this.Label8.Name = "Label8";
			this.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label8.Size = new System.Drawing.Size(86, 16);
			this.Label8.TabIndex = 10;
			this.Label8.Text = "Atomic radius";
			//
			//lblkind
			//
			this.lblkind.AutoSize = true;
			this.lblkind.BackColor = System.Drawing.Color.Transparent;
			this.lblkind.Cursor = System.Windows.Forms.Cursors.Default;
			this.lblkind.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblkind.ForeColor = System.Drawing.SystemColors.ActiveBorder;
			this.lblkind.Location = new System.Drawing.Point(301, 47);
			this.lblkind.Name = "lblkind";
			this.lblkind.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.lblkind.Size = new System.Drawing.Size(0, 14);
			this.lblkind.TabIndex = 6;
			this.lblkind.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//lblnum
			//
			this.lblnum.AutoSize = true;
			this.lblnum.BackColor = System.Drawing.Color.Transparent;
			this.lblnum.Cursor = System.Windows.Forms.Cursors.Default;
			this.lblnum.Font = new System.Drawing.Font("Tahoma", 48F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblnum.ForeColor = System.Drawing.SystemColors.ActiveBorder;
			this.lblnum.Location = new System.Drawing.Point(130, -6);
			this.lblnum.Name = "lblnum";
			this.lblnum.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.lblnum.Size = new System.Drawing.Size(0, 77);
			this.lblnum.TabIndex = 24;
			this.lblnum.TextAlign = System.Drawing.ContentAlignment.BottomCenter;
			//
			//lblname
			//
			this.lblname.AutoSize = true;
			this.lblname.BackColor = System.Drawing.Color.Transparent;
			this.lblname.Cursor = System.Windows.Forms.Cursors.Default;
			this.lblname.Font = new System.Drawing.Font("Tahoma", 27.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblname.ForeColor = System.Drawing.SystemColors.ActiveBorder;
			this.lblname.ImageAlign = System.Drawing.ContentAlignment.BottomLeft;
			this.lblname.Location = new System.Drawing.Point(130, 129);
			this.lblname.Name = "lblname";
			this.lblname.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.lblname.Size = new System.Drawing.Size(0, 45);
			this.lblname.TabIndex = 25;
			this.lblname.TextAlign = System.Drawing.ContentAlignment.BottomCenter;
			//
			//lblelement
			//
			this.lblelement.AutoSize = true;
			this.lblelement.BackColor = System.Drawing.Color.Transparent;
			this.lblelement.Cursor = System.Windows.Forms.Cursors.Default;
			this.lblelement.Font = new System.Drawing.Font("Tahoma", 48F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lblelement.ForeColor = System.Drawing.SystemColors.ActiveBorder;
			this.lblelement.Location = new System.Drawing.Point(130, 59);
			this.lblelement.Name = "lblelement";
			this.lblelement.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.lblelement.Size = new System.Drawing.Size(0, 77);
			this.lblelement.TabIndex = 26;
			this.lblelement.TextAlign = System.Drawing.ContentAlignment.BottomCenter;
			//
			//Label24
			//
			this.Label24.BackColor = System.Drawing.Color.Transparent;
			this.Label24.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label24.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label24.ForeColor = System.Drawing.Color.FromArgb(192, 255, 255);
			this.Label24.Location = new System.Drawing.Point(655, 99);
			this.Label24.Name = "Label24";
			this.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label24.Size = new System.Drawing.Size(55, 17);
			this.Label24.TabIndex = 194;
			this.Label24.Text = "III A";
			this.Label24.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			//
			//Label25
			//
			this.Label25.BackColor = System.Drawing.Color.Transparent;
			this.Label25.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label25.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label25.ForeColor = System.Drawing.Color.Green;
			this.Label25.Location = new System.Drawing.Point(710, 99);
			this.Label25.Name = "Label25";
			this.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label25.Size = new System.Drawing.Size(55, 17);
			this.Label25.TabIndex = 193;
			this.Label25.Text = "IV A";
			this.Label25.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			//
			//Label26
			//
			this.Label26.BackColor = System.Drawing.Color.Transparent;
			this.Label26.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label26.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label26.ForeColor = System.Drawing.Color.FromArgb(255, 192, 192);
			this.Label26.Location = new System.Drawing.Point(765, 99);
			this.Label26.Name = "Label26";
			this.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label26.Size = new System.Drawing.Size(55, 17);
			this.Label26.TabIndex = 192;
			this.Label26.Text = "V A";
			this.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			//
			//Label27
			//
			this.Label27.BackColor = System.Drawing.Color.Transparent;
			this.Label27.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label27.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label27.ForeColor = System.Drawing.Color.FromArgb(255, 224, 192);
			this.Label27.Location = new System.Drawing.Point(820, 99);
			this.Label27.Name = "Label27";
			this.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label27.Size = new System.Drawing.Size(55, 17);
			this.Label27.TabIndex = 191;
			this.Label27.Text = "VI A";
			this.Label27.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			//
			//Label28
			//
			this.Label28.BackColor = System.Drawing.Color.Transparent;
			this.Label28.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label28.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label28.ForeColor = System.Drawing.Color.Gray;
			this.Label28.Location = new System.Drawing.Point(875, 99);
			this.Label28.Name = "Label28";
			this.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label28.Size = new System.Drawing.Size(55, 17);
			this.Label28.TabIndex = 190;
			this.Label28.Text = "VII A";
			this.Label28.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			//
			//Label38
			//
			this.Label38.BackColor = System.Drawing.Color.Transparent;
			this.Label38.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label38.Font = new System.Drawing.Font("Tahoma", 5.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label38.ForeColor = System.Drawing.Color.FromArgb(192, 255, 255);
			this.Label38.Location = new System.Drawing.Point(665, 82);
			this.Label38.Name = "Label38";
			this.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label38.Size = new System.Drawing.Size(38, 22);
			this.Label38.TabIndex = 189;
			this.Label38.Text = "BORON GROUP";
			//
			//Label39
			//
			this.Label39.BackColor = System.Drawing.Color.Transparent;
			this.Label39.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label39.Font = new System.Drawing.Font("Tahoma", 5.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label39.ForeColor = System.Drawing.Color.Green;
			this.Label39.Location = new System.Drawing.Point(711, 83);
			this.Label39.Name = "Label39";
			this.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label39.Size = new System.Drawing.Size(49, 18);
			this.Label39.TabIndex = 188;
			this.Label39.Text = "CARBON GROUP";
			this.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label11
			//
			this.Label11.BackColor = System.Drawing.Color.Transparent;
			this.Label11.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label11.Font = new System.Drawing.Font("Tahoma", 5.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label11.ForeColor = System.Drawing.Color.FromArgb(255, 192, 192);
			this.Label11.Location = new System.Drawing.Point(765, 81);
			this.Label11.Name = "Label11";
			this.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label11.Size = new System.Drawing.Size(57, 18);
			this.Label11.TabIndex = 187;
			this.Label11.Text = "NITROGEN GROUP";
			this.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			//
			//Label45
			//
			this.Label45.BackColor = System.Drawing.Color.Transparent;
			this.Label45.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label45.Font = new System.Drawing.Font("Tahoma", 5.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label45.ForeColor = System.Drawing.Color.FromArgb(255, 224, 192);
			this.Label45.Location = new System.Drawing.Point(821, 90);
			this.Label45.Name = "Label45";
			this.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label45.Size = new System.Drawing.Size(49, 10);
			this.Label45.TabIndex = 186;
			this.Label45.Text = "CHALCOGEN";
			//
			//Label46
			//
			this.Label46.BackColor = System.Drawing.Color.Transparent;
			this.Label46.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label46.Font = new System.Drawing.Font("Tahoma", 5.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label46.ForeColor = System.Drawing.Color.FromArgb(128, 128, 128);
			this.Label46.Location = new System.Drawing.Point(884, 90);
			this.Label46.Name = "Label46";
			this.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label46.Size = new System.Drawing.Size(43, 10);
			this.Label46.TabIndex = 185;
			this.Label46.Text = "HALOGEN";
			//
			//Label14
			//
			this.Label14.BackColor = System.Drawing.Color.Transparent;
			this.Label14.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label14.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label14.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Label14.Location = new System.Drawing.Point(110, 190);
			this.Label14.Name = "Label14";
			this.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label14.Size = new System.Drawing.Size(55, 17);
			this.Label14.TabIndex = 206;
			this.Label14.Text = "III B";
			this.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			//
			//Label15
			//
			this.Label15.BackColor = System.Drawing.Color.Transparent;
			this.Label15.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label15.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label15.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Label15.Location = new System.Drawing.Point(164, 190);
			this.Label15.Name = "Label15";
			this.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label15.Size = new System.Drawing.Size(55, 17);
			this.Label15.TabIndex = 205;
			this.Label15.Text = "IV B";
			this.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			//
			//Label16
			//
			this.Label16.BackColor = System.Drawing.Color.Transparent;
			this.Label16.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label16.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label16.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Label16.Location = new System.Drawing.Point(218, 190);
			this.Label16.Name = "Label16";
			this.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label16.Size = new System.Drawing.Size(55, 17);
			this.Label16.TabIndex = 204;
			this.Label16.Text = "V B";
			this.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			//
			//Label17
			//
			this.Label17.BackColor = System.Drawing.Color.Transparent;
			this.Label17.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label17.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label17.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Label17.Location = new System.Drawing.Point(272, 190);
			this.Label17.Name = "Label17";
			this.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label17.Size = new System.Drawing.Size(55, 17);
			this.Label17.TabIndex = 203;
			this.Label17.Text = "VI B";
			this.Label17.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			//
			//Label18
			//
			this.Label18.BackColor = System.Drawing.Color.Transparent;
			this.Label18.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label18.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label18.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Label18.Location = new System.Drawing.Point(326, 190);
			this.Label18.Name = "Label18";
			this.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label18.Size = new System.Drawing.Size(55, 17);
			this.Label18.TabIndex = 202;
			this.Label18.Text = "VII B";
			this.Label18.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			//
			//Label19
			//
			this.Label19.BackColor = System.Drawing.Color.Transparent;
			this.Label19.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label19.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label19.ForeColor = System.Drawing.Color.Yellow;
			this.Label19.Location = new System.Drawing.Point(381, 190);
			this.Label19.Name = "Label19";
			this.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label19.Size = new System.Drawing.Size(55, 17);
			this.Label19.TabIndex = 201;
			this.Label19.Text = "VIII";
			this.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			//
			//Label20
			//
			this.Label20.BackColor = System.Drawing.Color.Transparent;
			this.Label20.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label20.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label20.ForeColor = System.Drawing.Color.Yellow;
			this.Label20.Location = new System.Drawing.Point(435, 190);
			this.Label20.Name = "Label20";
			this.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label20.Size = new System.Drawing.Size(55, 17);
			this.Label20.TabIndex = 200;
			this.Label20.Text = "VIII";
			this.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			//
			//Label21
			//
			this.Label21.BackColor = System.Drawing.Color.Transparent;
			this.Label21.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label21.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label21.ForeColor = System.Drawing.Color.Yellow;
			this.Label21.Location = new System.Drawing.Point(489, 190);
			this.Label21.Name = "Label21";
			this.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label21.Size = new System.Drawing.Size(55, 17);
			this.Label21.TabIndex = 199;
			this.Label21.Text = "VIII ";
			this.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			//
			//Label22
			//
			this.Label22.BackColor = System.Drawing.Color.Transparent;
			this.Label22.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label22.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label22.ForeColor = System.Drawing.Color.Yellow;
			this.Label22.Location = new System.Drawing.Point(543, 190);
			this.Label22.Name = "Label22";
			this.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label22.Size = new System.Drawing.Size(55, 17);
			this.Label22.TabIndex = 198;
			this.Label22.Text = "I B";
			this.Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			//
			//Label23
			//
			this.Label23.BackColor = System.Drawing.Color.Transparent;
			this.Label23.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label23.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label23.ForeColor = System.Drawing.Color.Yellow;
			this.Label23.Location = new System.Drawing.Point(597, 190);
			this.Label23.Name = "Label23";
			this.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label23.Size = new System.Drawing.Size(55, 17);
			this.Label23.TabIndex = 197;
			this.Label23.Text = "II B";
			this.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			//
			//Label7
			//
			this.Label7.AutoSize = true;
			this.Label7.BackColor = System.Drawing.Color.Transparent;
			this.Label7.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label7.Font = new System.Drawing.Font("Tahoma", 6.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label7.ForeColor = System.Drawing.Color.FromArgb(128, 128, 255);
			this.Label7.Location = new System.Drawing.Point(169, 181);
			this.Label7.Name = "Label7";
			this.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label7.Size = new System.Drawing.Size(154, 11);
			this.Label7.TabIndex = 196;
			this.Label7.Text = "EARLY TRANSITION METALS";
			//
			//Label31
			//
			this.Label31.AutoSize = true;
			this.Label31.BackColor = System.Drawing.Color.Transparent;
			this.Label31.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label31.Font = new System.Drawing.Font("Tahoma", 6.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label31.ForeColor = System.Drawing.Color.Yellow;
			this.Label31.Location = new System.Drawing.Point(443, 181);
			this.Label31.Name = "Label31";
			this.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label31.Size = new System.Drawing.Size(147, 11);
			this.Label31.TabIndex = 195;
			this.Label31.Text = "LATE TRANSITION METALS";
			//
			//Label13
			//
			this.Label13.BackColor = System.Drawing.Color.Transparent;
			this.Label13.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label13.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label13.ForeColor = System.Drawing.Color.FromArgb(0, 128, 128);
			this.Label13.Location = new System.Drawing.Point(57, 100);
			this.Label13.Name = "Label13";
			this.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label13.Size = new System.Drawing.Size(55, 17);
			this.Label13.TabIndex = 208;
			this.Label13.Text = "II A";
			this.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			//
			//Label37
			//
			this.Label37.BackColor = System.Drawing.Color.Transparent;
			this.Label37.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label37.Font = new System.Drawing.Font("Tahoma", 5.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label37.ForeColor = System.Drawing.Color.FromArgb(0, 128, 128);
			this.Label37.Location = new System.Drawing.Point(61, 71);
			this.Label37.Name = "Label37";
			this.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label37.Size = new System.Drawing.Size(48, 36);
			this.Label37.TabIndex = 207;
			this.Label37.Text = "ALKALINE EARTH METALS";
			this.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label12
			//
			this.Label12.BackColor = System.Drawing.Color.Transparent;
			this.Label12.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label12.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label12.ForeColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Label12.Location = new System.Drawing.Point(1, 54);
			this.Label12.Name = "Label12";
			this.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label12.Size = new System.Drawing.Size(55, 17);
			this.Label12.TabIndex = 210;
			this.Label12.Text = "I A";
			this.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			//
			//Label36
			//
			this.Label36.BackColor = System.Drawing.Color.Transparent;
			this.Label36.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label36.Font = new System.Drawing.Font("Tahoma", 5.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label36.ForeColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Label36.Location = new System.Drawing.Point(4, 39);
			this.Label36.Name = "Label36";
			this.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label36.Size = new System.Drawing.Size(48, 27);
			this.Label36.TabIndex = 209;
			this.Label36.Text = "ALKALI METALS";
			this.Label36.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			//
			//Label34
			//
			this.Label34.BackColor = System.Drawing.Color.Transparent;
			this.Label34.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label34.Font = new System.Drawing.Font("Tahoma", 6.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label34.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0);
			this.Label34.Location = new System.Drawing.Point(36, 391);
			this.Label34.Name = "Label34";
			this.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label34.Size = new System.Drawing.Size(85, 27);
			this.Label34.TabIndex = 211;
			this.Label34.Text = "LANTHANIDE METALS";
			this.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label35
			//
			this.Label35.BackColor = System.Drawing.Color.Transparent;
			this.Label35.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label35.Font = new System.Drawing.Font("Tahoma", 6.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label35.ForeColor = System.Drawing.Color.FromArgb(0, 192, 192);
			this.Label35.Location = new System.Drawing.Point(45, 438);
			this.Label35.Name = "Label35";
			this.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label35.Size = new System.Drawing.Size(66, 27);
			this.Label35.TabIndex = 212;
			this.Label35.Text = "ACTINIDE METALS";
			this.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			//
			//Label29
			//
			this.Label29.BackColor = System.Drawing.Color.Transparent;
			this.Label29.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label29.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label29.ForeColor = System.Drawing.Color.Red;
			this.Label29.Location = new System.Drawing.Point(945, 54);
			this.Label29.Name = "Label29";
			this.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label29.Size = new System.Drawing.Size(21, 15);
			this.Label29.TabIndex = 214;
			this.Label29.Text = "O";
			this.Label29.TextAlign = System.Drawing.ContentAlignment.TopCenter;
			//
			//Label47
			//
			this.Label47.BackColor = System.Drawing.Color.Transparent;
			this.Label47.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label47.Font = new System.Drawing.Font("Tahoma", 5.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label47.ForeColor = System.Drawing.Color.Red;
			this.Label47.Location = new System.Drawing.Point(942, 39);
			this.Label47.Name = "Label47";
			this.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label47.Size = new System.Drawing.Size(29, 20);
			this.Label47.TabIndex = 213;
			this.Label47.Text = "NOBLE GASES";
			//
			//TextBox1
			//
			this.TextBox1.Location = new System.Drawing.Point(4, 515);
			this.TextBox1.Multiline = true;
			this.TextBox1.Name = "TextBox1";
			this.TextBox1.Size = new System.Drawing.Size(100, 20);
			this.TextBox1.TabIndex = 216;
			this.TextBox1.TabStop = false;
			this.TextBox1.Visible = false;
			//
			//TextBox2
			//
			this.TextBox2.Location = new System.Drawing.Point(165, 552);
			this.TextBox2.Multiline = true;
			this.TextBox2.Name = "TextBox2";
			this.TextBox2.Size = new System.Drawing.Size(100, 20);
			this.TextBox2.TabIndex = 218;
			this.TextBox2.Visible = false;
			//
			//Label1
			//
			this.Label1.AutoSize = true;
			this.Label1.BackColor = System.Drawing.Color.Transparent;
			this.Label1.Cursor = System.Windows.Forms.Cursors.Default;
			this.Label1.Font = new System.Drawing.Font("Tahoma", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.Label1.ForeColor = System.Drawing.SystemColors.ActiveBorder;
			this.Label1.Location = new System.Drawing.Point(860, 505);
			this.Label1.Name = "Label1";
			this.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.Label1.Size = new System.Drawing.Size(15, 14);
			this.Label1.TabIndex = 219;
			this.Label1.Text = "1";
			this.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			this.Label1.Visible = false;
			this.Label1.TextChanged += new System.EventHandler(this.Label1_TextChanged);
			//
			//ListBox1
			//
			this.ListBox1.FormattingEnabled = true;
			this.ListBox1.ItemHeight = 15;
			this.ListBox1.Location = new System.Drawing.Point(700, 542);
			this.ListBox1.Name = "ListBox1";
			this.ListBox1.Size = new System.Drawing.Size(120, 94);
			this.ListBox1.TabIndex = 220;
			this.ListBox1.Visible = false;
			//
			//Form1
			//
			this.AutoScaleDimensions = new System.Drawing.SizeF(7.0f, 15.0f);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.BackColor = System.Drawing.Color.FromArgb(20, 20, 20);
			this.ClientSize = new System.Drawing.Size(984, 474);
			this.Controls.Add(this.Button3);
			this.Controls.Add(this.ListBox1);
			this.Controls.Add(this.Label1);
			this.Controls.Add(this.TextBox2);
			this.Controls.Add(this.Button2);
			this.Controls.Add(this.TextBox1);
			this.Controls.Add(this.Button1);
			this.Controls.Add(this.lblelement);
			this.Controls.Add(this.lblname);
			this.Controls.Add(this.lblnum);
			this.Controls.Add(this.Label35);
			this.Controls.Add(this.mfalink);
			this.Controls.Add(this.Command1);
			this.Controls.Add(this.Command2);
			this.Controls.Add(this.Command3);
			this.Controls.Add(this.Command4);
			this.Controls.Add(this.Command5);
			this.Controls.Add(this.Command6);
			this.Controls.Add(this.Command7);
			this.Controls.Add(this.Command8);
			this.Controls.Add(this.Command9);
			this.Controls.Add(this.Command10);
			this.Controls.Add(this.Command11);
			this.Controls.Add(this.Command12);
			this.Controls.Add(this.Command13);
			this.Controls.Add(this.Command14);
			this.Controls.Add(this.Command15);
			this.Controls.Add(this.Command16);
			this.Controls.Add(this.Command17);
			this.Controls.Add(this.Command18);
			this.Controls.Add(this.Command19);
			this.Controls.Add(this.Command20);
			this.Controls.Add(this.Command21);
			this.Controls.Add(this.Command22);
			this.Controls.Add(this.Command23);
			this.Controls.Add(this.Command24);
			this.Controls.Add(this.Command25);
			this.Controls.Add(this.Command26);
			this.Controls.Add(this.Command27);
			this.Controls.Add(this.Command28);
			this.Controls.Add(this.Command29);
			this.Controls.Add(this.Command30);
			this.Controls.Add(this.Command31);
			this.Controls.Add(this.Command32);
			this.Controls.Add(this.Command33);
			this.Controls.Add(this.Command34);
			this.Controls.Add(this.Command35);
			this.Controls.Add(this.Command36);
			this.Controls.Add(this.Command37);
			this.Controls.Add(this.Command38);
			this.Controls.Add(this.Command39);
			this.Controls.Add(this.Command40);
			this.Controls.Add(this.Command41);
			this.Controls.Add(this.Command42);
			this.Controls.Add(this.Command43);
			this.Controls.Add(this.Command44);
			this.Controls.Add(this.Command45);
			this.Controls.Add(this.Command46);
			this.Controls.Add(this.Command47);
			this.Controls.Add(this.Command48);
			this.Controls.Add(this.Command49);
			this.Controls.Add(this.Command50);
			this.Controls.Add(this.Command51);
			this.Controls.Add(this.Command52);
			this.Controls.Add(this.Command53);
			this.Controls.Add(this.Command54);
			this.Controls.Add(this.Command55);
			this.Controls.Add(this.Command56);
			this.Controls.Add(this.Command57);
			this.Controls.Add(this.Command58);
			this.Controls.Add(this.Command59);
			this.Controls.Add(this.Command60);
			this.Controls.Add(this.Command61);
			this.Controls.Add(this.Command62);
			this.Controls.Add(this.Command63);
			this.Controls.Add(this.Command64);
			this.Controls.Add(this.Command65);
			this.Controls.Add(this.Command66);
			this.Controls.Add(this.Command67);
			this.Controls.Add(this.Command68);
			this.Controls.Add(this.Command69);
			this.Controls.Add(this.Command70);
			this.Controls.Add(this.Command71);
			this.Controls.Add(this.Command72);
			this.Controls.Add(this.Command73);
			this.Controls.Add(this.Command74);
			this.Controls.Add(this.Command75);
			this.Controls.Add(this.Command76);
			this.Controls.Add(this.Command77);
			this.Controls.Add(this.Command78);
			this.Controls.Add(this.Command79);
			this.Controls.Add(this.Command80);
			this.Controls.Add(this.Command81);
			this.Controls.Add(this.Command82);
			this.Controls.Add(this.Command83);
			this.Controls.Add(this.Command84);
			this.Controls.Add(this.Command85);
			this.Controls.Add(this.Command86);
			this.Controls.Add(this.Command87);
			this.Controls.Add(this.Command88);
			this.Controls.Add(this.Command89);
			this.Controls.Add(this.Command90);
			this.Controls.Add(this.Command91);
			this.Controls.Add(this.Command92);
			this.Controls.Add(this.Command93);
			this.Controls.Add(this.Command94);
			this.Controls.Add(this.Command95);
			this.Controls.Add(this.Command96);
			this.Controls.Add(this.Command97);
			this.Controls.Add(this.Command98);
			this.Controls.Add(this.Command99);
			this.Controls.Add(this.Command100);
			this.Controls.Add(this.Command101);
			this.Controls.Add(this.Command102);
			this.Controls.Add(this.Command103);
			this.Controls.Add(this.Command104);
			this.Controls.Add(this.Command105);
			this.Controls.Add(this.Command106);
			this.Controls.Add(this.Command107);
			this.Controls.Add(this.Command108);
			this.Controls.Add(this.Command109);
			this.Controls.Add(this.Command110);
			this.Controls.Add(this.Command111);
			this.Controls.Add(this.Command112);
			this.Controls.Add(this.Command113);
			this.Controls.Add(this.Command114);
			this.Controls.Add(this.Command115);
			this.Controls.Add(this.Command116);
			this.Controls.Add(this.Command117);
			this.Controls.Add(this.Command118);
			this.Controls.Add(this.lblkind);
			this.Controls.Add(this.Label24);
			this.Controls.Add(this.Label25);
			this.Controls.Add(this.Label26);
			this.Controls.Add(this.Label27);
			this.Controls.Add(this.Label28);
			this.Controls.Add(this.Label38);
			this.Controls.Add(this.Label39);
			this.Controls.Add(this.Label11);
			this.Controls.Add(this.Label45);
			this.Controls.Add(this.Label46);
			this.Controls.Add(this.Label14);
			this.Controls.Add(this.Label15);
			this.Controls.Add(this.Label16);
			this.Controls.Add(this.Label17);
			this.Controls.Add(this.Label18);
			this.Controls.Add(this.Label19);
			this.Controls.Add(this.Label20);
			this.Controls.Add(this.Label21);
			this.Controls.Add(this.Label22);
			this.Controls.Add(this.Label23);
			this.Controls.Add(this.Label7);
			this.Controls.Add(this.Label31);
			this.Controls.Add(this.Label12);
			this.Controls.Add(this.Label36);
			this.Controls.Add(this.Label13);
			this.Controls.Add(this.Label37);
			this.Controls.Add(this.Label34);
			this.Controls.Add(this.Label29);
			this.Controls.Add(this.Label47);
			this.Controls.Add(this.Label4);
			this.Controls.Add(this.Label5);
			this.Controls.Add(this.lblAtomic);
			this.Controls.Add(this.lblOxidation);
			this.Controls.Add(this.lblMelting);
			this.Controls.Add(this.lblBoiling);
			this.Controls.Add(this.lblDensity);
			this.Controls.Add(this.lblElectro);
			this.Controls.Add(this.lblrad);
			this.Controls.Add(this.Label2);
			this.Controls.Add(this.Label3);
			this.Controls.Add(this.Label6);
			this.Controls.Add(this.Label30);
			this.Controls.Add(this.Label8);
			this.Cursor = System.Windows.Forms.Cursors.Default;
			this.Font = new System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(178)));
			this.ForeColor = System.Drawing.SystemColors.ActiveBorder;
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
			this.Icon = (System.Drawing.Icon)resources.GetObject("$this.Icon");
			this.KeyPreview = true;
			this.Location = new System.Drawing.Point(557, 268);
			this.MaximizeBox = false;
			this.Name = "Form1";
			this.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "PTable";
			this.Load += new System.EventHandler(this.Form1_Load);
			this.ResumeLayout(false);
			this.PerformLayout();
		}

	}
}
