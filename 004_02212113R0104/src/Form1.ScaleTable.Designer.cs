namespace _022121_13_R01_04
{
	public partial class Form1 : global::System.Windows.Forms.Form
	{
		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Label74")]
		private global::System.Windows.Forms.Label _Label74;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Label75")]
		private global::System.Windows.Forms.Label _Label75;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Label68")]
		private global::System.Windows.Forms.Label _Label68;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Panel_Scale_Lin")]
		private global::System.Windows.Forms.Panel _Panel_Scale_Lin;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Panel5")]
		private global::System.Windows.Forms.Panel _Panel5;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Label97")]
		private global::System.Windows.Forms.Label _Label97;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Label65")]
		private global::System.Windows.Forms.Label _Label65;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Label67")]
		private global::System.Windows.Forms.Label _Label67;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Lab_18")]
		private global::System.Windows.Forms.Label _Lin_Lab_18;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Label96")]
		private global::System.Windows.Forms.Label _Label96;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Out_11")]
		private global::System.Windows.Forms.TextBox _Lin_Out_11;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Label92")]
		private global::System.Windows.Forms.Label _Label92;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Out_3")]
		private global::System.Windows.Forms.TextBox _Lin_Out_3;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Label95")]
		private global::System.Windows.Forms.Label _Label95;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Out_18")]
		private global::System.Windows.Forms.TextBox _Lin_Out_18;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Label93")]
		private global::System.Windows.Forms.Label _Label93;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Lab_1")]
		private global::System.Windows.Forms.Label _Lin_Lab_1;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Label94")]
		private global::System.Windows.Forms.Label _Label94;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Lab_11")]
		private global::System.Windows.Forms.Label _Lin_Lab_11;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_In_18")]
		private global::System.Windows.Forms.TextBox _Lin_In_18;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_In_11")]
		private global::System.Windows.Forms.TextBox _Lin_In_11;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_In_3")]
		private global::System.Windows.Forms.TextBox _Lin_In_3;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Lab_17")]
		private global::System.Windows.Forms.Label _Lin_Lab_17;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Lab_2")]
		private global::System.Windows.Forms.Label _Lin_Lab_2;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_In_12")]
		private global::System.Windows.Forms.TextBox _Lin_In_12;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Out_17")]
		private global::System.Windows.Forms.TextBox _Lin_Out_17;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Lab_10")]
		private global::System.Windows.Forms.Label _Lin_Lab_10;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Out_2")]
		private global::System.Windows.Forms.TextBox _Lin_Out_2;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_In_17")]
		private global::System.Windows.Forms.TextBox _Lin_In_17;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Lab_3")]
		private global::System.Windows.Forms.Label _Lin_Lab_3;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Out_12")]
		private global::System.Windows.Forms.TextBox _Lin_Out_12;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Lab_16")]
		private global::System.Windows.Forms.Label _Lin_Lab_16;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Out_10")]
		private global::System.Windows.Forms.TextBox _Lin_Out_10;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_In_2")]
		private global::System.Windows.Forms.TextBox _Lin_In_2;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Out_19")]
		private global::System.Windows.Forms.TextBox _Lin_Out_19;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_In_4")]
		private global::System.Windows.Forms.TextBox _Lin_In_4;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Lab_12")]
		private global::System.Windows.Forms.Label _Lin_Lab_12;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Out_16")]
		private global::System.Windows.Forms.TextBox _Lin_Out_16;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_In_10")]
		private global::System.Windows.Forms.TextBox _Lin_In_10;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Out_1")]
		private global::System.Windows.Forms.TextBox _Lin_Out_1;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_In_19")]
		private global::System.Windows.Forms.TextBox _Lin_In_19;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Out_4")]
		private global::System.Windows.Forms.TextBox _Lin_Out_4;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_In_13")]
		private global::System.Windows.Forms.TextBox _Lin_In_13;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Lab_0")]
		private global::System.Windows.Forms.Label _Lin_Lab_0;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Lab_9")]
		private global::System.Windows.Forms.Label _Lin_Lab_9;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Out_7")]
		private global::System.Windows.Forms.TextBox _Lin_Out_7;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_In_1")]
		private global::System.Windows.Forms.TextBox _Lin_In_1;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Lab_19")]
		private global::System.Windows.Forms.Label _Lin_Lab_19;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Lab_4")]
		private global::System.Windows.Forms.Label _Lin_Lab_4;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_In_7")]
		private global::System.Windows.Forms.TextBox _Lin_In_7;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Out_13")]
		private global::System.Windows.Forms.TextBox _Lin_Out_13;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_In_16")]
		private global::System.Windows.Forms.TextBox _Lin_In_16;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Lab_8")]
		private global::System.Windows.Forms.Label _Lin_Lab_8;

		[global::System.Runtime.CompilerServices.AccessedThroughProperty("Lin_Lab_7")]
		private global::System.Windows.Forms.Label _Lin_Lab_7;

		internal virtual global::System.Windows.Forms.Label Label74
		{
			get
			{
				return _Label74;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label74 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label75
		{
			get
			{
				return _Label75;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label75 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label68
		{
			get
			{
				return _Label68;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label68 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Panel Panel_Scale_Lin
		{
			get
			{
				return _Panel_Scale_Lin;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Panel_Scale_Lin = value;
			}
		}

		internal virtual global::System.Windows.Forms.Panel Panel5
		{
			get
			{
				return _Panel5;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.Windows.Forms.PaintEventHandler handler = Panel5_Paint;
				global::System.Windows.Forms.Panel panel = _Panel5;
				if (panel != null)
				{
					panel.Paint -= handler;
				}
				_Panel5 = value;
				panel = _Panel5;
				if (panel != null)
				{
					panel.Paint += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Label Label97
		{
			get
			{
				return _Label97;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label97 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label65
		{
			get
			{
				return _Label65;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label65 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label67
		{
			get
			{
				return _Label67;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label67 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Lin_Lab_18
		{
			get
			{
				return _Lin_Lab_18;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Lin_Lab_18 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label96
		{
			get
			{
				return _Label96;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label96 = value;
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_Out_11
		{
			get
			{
				return _Lin_Out_11;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_Out_11;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_Out_11 = value;
				textBox = _Lin_Out_11;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Label Label92
		{
			get
			{
				return _Label92;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label92 = value;
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_Out_3
		{
			get
			{
				return _Lin_Out_3;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_Out_3;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_Out_3 = value;
				textBox = _Lin_Out_3;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Label Label95
		{
			get
			{
				return _Label95;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label95 = value;
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_Out_18
		{
			get
			{
				return _Lin_Out_18;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_Out_18;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_Out_18 = value;
				textBox = _Lin_Out_18;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Label Label93
		{
			get
			{
				return _Label93;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label93 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Lin_Lab_1
		{
			get
			{
				return _Lin_Lab_1;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Lin_Lab_1 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Label94
		{
			get
			{
				return _Label94;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Label94 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Lin_Lab_11
		{
			get
			{
				return _Lin_Lab_11;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Lin_Lab_11 = value;
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_In_18
		{
			get
			{
				return _Lin_In_18;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_In_18;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_In_18 = value;
				textBox = _Lin_In_18;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_In_11
		{
			get
			{
				return _Lin_In_11;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_In_11;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_In_11 = value;
				textBox = _Lin_In_11;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_In_3
		{
			get
			{
				return _Lin_In_3;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_In_3;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_In_3 = value;
				textBox = _Lin_In_3;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Label Lin_Lab_17
		{
			get
			{
				return _Lin_Lab_17;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Lin_Lab_17 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Lin_Lab_2
		{
			get
			{
				return _Lin_Lab_2;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Lin_Lab_2 = value;
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_In_12
		{
			get
			{
				return _Lin_In_12;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_In_12;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_In_12 = value;
				textBox = _Lin_In_12;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_Out_17
		{
			get
			{
				return _Lin_Out_17;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_Out_17;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_Out_17 = value;
				textBox = _Lin_Out_17;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Label Lin_Lab_10
		{
			get
			{
				return _Lin_Lab_10;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Lin_Lab_10 = value;
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_Out_2
		{
			get
			{
				return _Lin_Out_2;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_Out_2;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_Out_2 = value;
				textBox = _Lin_Out_2;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_In_17
		{
			get
			{
				return _Lin_In_17;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_In_17;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_In_17 = value;
				textBox = _Lin_In_17;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Label Lin_Lab_3
		{
			get
			{
				return _Lin_Lab_3;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Lin_Lab_3 = value;
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_Out_12
		{
			get
			{
				return _Lin_Out_12;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_Out_12;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_Out_12 = value;
				textBox = _Lin_Out_12;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Label Lin_Lab_16
		{
			get
			{
				return _Lin_Lab_16;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Lin_Lab_16 = value;
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_Out_10
		{
			get
			{
				return _Lin_Out_10;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_Out_10;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_Out_10 = value;
				textBox = _Lin_Out_10;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_In_2
		{
			get
			{
				return _Lin_In_2;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_In_2;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_In_2 = value;
				textBox = _Lin_In_2;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_Out_19
		{
			get
			{
				return _Lin_Out_19;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_Out_19;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_Out_19 = value;
				textBox = _Lin_Out_19;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_In_4
		{
			get
			{
				return _Lin_In_4;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_In_4;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_In_4 = value;
				textBox = _Lin_In_4;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Label Lin_Lab_12
		{
			get
			{
				return _Lin_Lab_12;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Lin_Lab_12 = value;
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_Out_16
		{
			get
			{
				return _Lin_Out_16;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_Out_16;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_Out_16 = value;
				textBox = _Lin_Out_16;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_In_10
		{
			get
			{
				return _Lin_In_10;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_In_10;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_In_10 = value;
				textBox = _Lin_In_10;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_Out_1
		{
			get
			{
				return _Lin_Out_1;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_Out_1;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_Out_1 = value;
				textBox = _Lin_Out_1;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_In_19
		{
			get
			{
				return _Lin_In_19;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_In_19;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_In_19 = value;
				textBox = _Lin_In_19;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_Out_4
		{
			get
			{
				return _Lin_Out_4;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_Out_4;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_Out_4 = value;
				textBox = _Lin_Out_4;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_In_13
		{
			get
			{
				return _Lin_In_13;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_In_13;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_In_13 = value;
				textBox = _Lin_In_13;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Label Lin_Lab_0
		{
			get
			{
				return _Lin_Lab_0;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Lin_Lab_0 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Lin_Lab_9
		{
			get
			{
				return _Lin_Lab_9;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Lin_Lab_9 = value;
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_Out_7
		{
			get
			{
				return _Lin_Out_7;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_Out_7;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_Out_7 = value;
				textBox = _Lin_Out_7;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_In_1
		{
			get
			{
				return _Lin_In_1;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_In_1;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_In_1 = value;
				textBox = _Lin_In_1;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Label Lin_Lab_19
		{
			get
			{
				return _Lin_Lab_19;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Lin_Lab_19 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Lin_Lab_4
		{
			get
			{
				return _Lin_Lab_4;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Lin_Lab_4 = value;
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_In_7
		{
			get
			{
				return _Lin_In_7;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_In_7;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_In_7 = value;
				textBox = _Lin_In_7;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_Out_13
		{
			get
			{
				return _Lin_Out_13;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_Out_13;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_Out_13 = value;
				textBox = _Lin_Out_13;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.TextBox Lin_In_16
		{
			get
			{
				return _Lin_In_16;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				global::System.EventHandler handler = Lin_InOut_TextChanged;
				global::System.Windows.Forms.TextBox textBox = _Lin_In_16;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_In_16 = value;
				textBox = _Lin_In_16;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual global::System.Windows.Forms.Label Lin_Lab_8
		{
			get
			{
				return _Lin_Lab_8;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Lin_Lab_8 = value;
			}
		}

		internal virtual global::System.Windows.Forms.Label Lin_Lab_7
		{
			get
			{
				return _Lin_Lab_7;
			}
			[global::System.Runtime.CompilerServices.MethodImpl(global::System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
			set
			{
				_Lin_Lab_7 = value;
			}
		}
	}
}
