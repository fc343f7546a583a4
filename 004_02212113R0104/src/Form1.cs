using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Runtime.CompilerServices;

namespace _022121_13_R01_04
{
	public partial class Form1 : System.Windows.Forms.Form
	{
		/// <summary>
		/// Each control property below follows the same shape: a virtual getter and setter over a
		/// private backing field declared in another part of this partial class. Keep that shape
		/// when adding controls, so that all of them behave the same way when they are assigned and
		/// overridden.
		/// </summary>
		internal virtual Label Label162
		{
			get
			{
				// The getter takes no lock. Reading a reference is atomic, so a caller sees either
				// the old control or the new one, never a partly written value. A caller that
				// reads this once and then calls the setter is not protected as one step.
				return _Label162;
			}
			// Synchronized on an instance setter takes a lock on the Form object itself for the
			// whole call. Any other code that locks on this form will wait on every control
			// assignment, and the reverse is also true. Keep such locks short.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// This setter only stores the reference. It does not hook or unhook event
				// handlers, so a replaced control keeps any handlers that other code attached to
				// it.
				_Label162 = value;
			}
		}

		/// <summary>
		/// Because these properties are virtual, a derived form can override one to intercept the
		/// assignment. The Synchronized lock only applies if the override keeps the attribute.
		/// </summary>
		internal virtual Label Label163
		{
			get
			{
				return _Label163;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label163 = value;
			}
		}

		internal virtual Label Label164
		{
			get
			{
				return _Label164;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label164 = value;
			}
		}

		internal virtual Label Label165
		{
			get
			{
				return _Label165;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label165 = value;
			}
		}

		internal virtual Label Label166
		{
			get
			{
				return _Label166;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label166 = value;
			}
		}

		internal virtual Label Label167
		{
			get
			{
				return _Label167;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label167 = value;
			}
		}

		internal virtual Label Label168
		{
			get
			{
				return _Label168;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label168 = value;
			}
		}

		internal virtual Label Label169
		{
			get
			{
				return _Label169;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label169 = value;
			}
		}

		/// <summary>
		/// No property for Label170 appears in this group. The numbering of these labels does not
		/// have to be continuous, so do not infer the layout order from the numbers.
		/// </summary>
		internal virtual Label Label171
		{
			get
			{
				return _Label171;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label171 = value;
			}
		}

		/// <summary>
		/// This text box is one of a set of values on this screen (VC0S, VC0O, VC1S, VC1O). Code
		/// that reads them as a group should fetch each property once rather than mixing reads
		/// taken before and after a reassignment.
		/// </summary>
		internal virtual TextBox TB_Cal_LC_VC0S
		{
			get
			{
				return _TB_Cal_LC_VC0S;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_LC_VC0S = value;
			}
		}

		internal virtual Label Label172
		{
			get
			{
				return _Label172;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label172 = value;
			}
		}

		internal virtual TextBox TB_Cal_LC_VC1O
		{
			get
			{
				return _TB_Cal_LC_VC1O;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_LC_VC1O = value;
			}
		}

		internal virtual TextBox TB_Cal_LC_VC1S
		{
			get
			{
				return _TB_Cal_LC_VC1S;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_LC_VC1S = value;
			}
		}

		internal virtual Label Label173
		{
			get
			{
				return _Label173;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label173 = value;
			}
		}

		internal virtual Label Label174
		{
			get
			{
				return _Label174;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label174 = value;
			}
		}

		/// <summary>
		/// The setter replaces only the reference stored here. It does not move the value already
		/// typed into the earlier control, so any text needed from that control must be read before
		/// it is replaced.
		/// </summary>
		internal virtual TextBox TB_Cal_LC_VC0O
		{
			get
			{
				return _TB_Cal_LC_VC0O;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_LC_VC0O = value;
			}
		}

		internal virtual Label Label117
		{
			get
			{
				return _Label117;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label117 = value;
			}
		}

		internal virtual Label Label107
		{
			get
			{
				return _Label107;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label107 = value;
			}
		}

		/// <summary>
		/// A group box only holds child controls. Replacing this reference does not move the
		/// children, which stay in the Controls collection of the earlier instance.
		/// </summary>
		internal virtual GroupBox GroupBox30
		{
			get
			{
				return _GroupBox30;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox30 = value;
			}
		}

		internal virtual Label Label138
		{
			get
			{
				return _Label138;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label138 = value;
			}
		}

		internal virtual Label Label139
		{
			get
			{
				return _Label139;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label139 = value;
			}
		}

		internal virtual Label Label140
		{
			get
			{
				return _Label140;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label140 = value;
			}
		}

		internal virtual Label Label141
		{
			get
			{
				return _Label141;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label141 = value;
			}
		}

		internal virtual Label Label134
		{
			get
			{
				return _Label134;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label134 = value;
			}
		}

		internal virtual Label Label135
		{
			get
			{
				return _Label135;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label135 = value;
			}
		}

		internal virtual Label Label136
		{
			get
			{
				return _Label136;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label136 = value;
			}
		}

		internal virtual Label Label137
		{
			get
			{
				return _Label137;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label137 = value;
			}
		}

		internal virtual Label Label130
		{
			get
			{
				return _Label130;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label130 = value;
			}
		}

		internal virtual Label Label131
		{
			get
			{
				return _Label131;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label131 = value;
			}
		}

		internal virtual Label Label132
		{
			get
			{
				return _Label132;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label132 = value;
			}
		}

		internal virtual Label Label133
		{
			get
			{
				return _Label133;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label133 = value;
			}
		}

		internal virtual Label Label109
		{
			get
			{
				return _Label109;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label109 = value;
			}
		}

		internal virtual Label Label110
		{
			get
			{
				return _Label110;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label110 = value;
			}
		}

		internal virtual Label Label108
		{
			get
			{
				return _Label108;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label108 = value;
			}
		}

		/// <summary>
		/// The AC scale, offset and gain boxes come in pairs ending in L and N. Each has its own
		/// property and field, so renaming one member of a pair without the other leaves the pair
		/// mismatched.
		/// </summary>
		internal virtual TextBox TB_Cal_AC_QscaleL
		{
			get
			{
				return _TB_Cal_AC_QscaleL;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_AC_QscaleL = value;
			}
		}

		internal virtual TextBox TB_Cal_AC_SscaleN
		{
			get
			{
				return _TB_Cal_AC_SscaleN;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_AC_SscaleN = value;
			}
		}

		internal virtual TextBox TB_Cal_AC_SscaleL
		{
			get
			{
				return _TB_Cal_AC_SscaleL;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_AC_SscaleL = value;
			}
		}

		internal virtual TextBox TB_Cal_AC_QscaleN
		{
			get
			{
				return _TB_Cal_AC_QscaleN;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_AC_QscaleN = value;
			}
		}

		internal virtual TextBox TB_Cal_AC_PoffsetN
		{
			get
			{
				return _TB_Cal_AC_PoffsetN;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_AC_PoffsetN = value;
			}
		}

		internal virtual TextBox TB_Cal_AC_PscaleN
		{
			get
			{
				return _TB_Cal_AC_PscaleN;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_AC_PscaleN = value;
			}
		}

		internal virtual TextBox TB_Cal_AC_PscaleL
		{
			get
			{
				return _TB_Cal_AC_PscaleL;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_AC_PscaleL = value;
			}
		}

		internal virtual TextBox TB_Cal_AC_QoffsetN
		{
			get
			{
				return _TB_Cal_AC_QoffsetN;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_AC_QoffsetN = value;
			}
		}

		internal virtual TextBox TB_Cal_AC_IoffsetL
		{
			get
			{
				return _TB_Cal_AC_IoffsetL;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_AC_IoffsetL = value;
			}
		}

		internal virtual TextBox TB_Cal_AC_QoffsetL
		{
			get
			{
				return _TB_Cal_AC_QoffsetL;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_AC_QoffsetL = value;
			}
		}

		internal virtual TextBox TB_Cal_AC_PoffsetL
		{
			get
			{
				return _TB_Cal_AC_PoffsetL;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_AC_PoffsetL = value;
			}
		}

		internal virtual TextBox TB_Cal_AC_IoffsetN
		{
			get
			{
				return _TB_Cal_AC_IoffsetN;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_AC_IoffsetN = value;
			}
		}

		internal virtual Label Label126
		{
			get
			{
				return _Label126;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label126 = value;
			}
		}

		internal virtual Label Label127
		{
			get
			{
				return _Label127;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label127 = value;
			}
		}

		internal virtual Label Label128
		{
			get
			{
				return _Label128;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label128 = value;
			}
		}

		internal virtual Label Label129
		{
			get
			{
				return _Label129;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label129 = value;
			}
		}

		internal virtual Label Label122
		{
			get
			{
				return _Label122;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label122 = value;
			}
		}

		internal virtual Label Label123
		{
			get
			{
				return _Label123;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label123 = value;
			}
		}

		internal virtual Label Label124
		{
			get
			{
				return _Label124;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label124 = value;
			}
		}

		internal virtual Label Label125
		{
			get
			{
				return _Label125;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label125 = value;
			}
		}

		internal virtual Label Label118
		{
			get
			{
				return _Label118;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label118 = value;
			}
		}

		internal virtual Label Label119
		{
			get
			{
				return _Label119;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label119 = value;
			}
		}

		internal virtual Label Label120
		{
			get
			{
				return _Label120;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label120 = value;
			}
		}

		internal virtual Label Label121
		{
			get
			{
				return _Label121;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label121 = value;
			}
		}

		internal virtual Label Label111
		{
			get
			{
				return _Label111;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label111 = value;
			}
		}

		internal virtual Label Label112
		{
			get
			{
				return _Label112;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label112 = value;
			}
		}

		/// <summary>
		/// This property and the Uoffset property are the only AC entries without an L or N twin.
		/// Code that loops over the paired boxes has to handle these two separately.
		/// </summary>
		internal virtual TextBox TB_Cal_AC_Ugain
		{
			get
			{
				return _TB_Cal_AC_Ugain;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_AC_Ugain = value;
			}
		}

		internal virtual Label Label113
		{
			get
			{
				return _Label113;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label113 = value;
			}
		}

		internal virtual TextBox TB_Cal_AC_Uoffset
		{
			get
			{
				return _TB_Cal_AC_Uoffset;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_AC_Uoffset = value;
			}
		}

		internal virtual TextBox TB_Cal_AC_IgainN
		{
			get
			{
				return _TB_Cal_AC_IgainN;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_AC_IgainN = value;
			}
		}

		internal virtual Label Label114
		{
			get
			{
				return _Label114;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label114 = value;
			}
		}

		internal virtual Label Label115
		{
			get
			{
				return _Label115;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label115 = value;
			}
		}

		internal virtual TextBox TB_Cal_AC_IgainL
		{
			get
			{
				return _TB_Cal_AC_IgainL;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_AC_IgainL = value;
			}
		}

		internal virtual Label Label143
		{
			get
			{
				return _Label143;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label143 = value;
			}
		}

		/// <summary>
		/// This is the second group box exposed here. Like GroupBox30, its setter does not
		/// re-parent child controls.
		/// </summary>
		internal virtual GroupBox GroupBox32
		{
			get
			{
				return _GroupBox32;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox32 = value;
			}
		}

		internal virtual Label Label179
		{
			get
			{
				return _Label179;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label179 = value;
			}
		}

		/// <summary>
		/// The M boxes, VFS and DACO, are plain TextBox references with no numeric typing. Any
		/// parsing, range check, or handling of empty or badly formed input has to happen where the
		/// text is read, not in this property.
		/// </summary>
		internal virtual TextBox TB_Cal_M_VFS
		{
			get
			{
				return _TB_Cal_M_VFS;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_M_VFS = value;
			}
		}

		internal virtual Label Label189
		{
			get
			{
				return _Label189;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label189 = value;
			}
		}

		/// <summary>
		/// The setter accepts null like every setter here. After null is assigned, any caller that
		/// reads the Text of this property without a check will throw NullReferenceException.
		/// </summary>
		internal virtual TextBox TB_Cal_M_DACO
		{
			get
			{
				return _TB_Cal_M_DACO;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_M_DACO = value;
			}
		}

		internal virtual Label Label190
		{
			get
			{
				return _Label190;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Label190 = value;
			}
		}

		internal virtual Label Label191
		{
			get
			{
				return _Label191;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Assignments made while the form is being built also go through these
				// synchronized setters, so each one takes the form lock in turn. A background
				// thread that holds the form lock can therefore stall the form while it is being
				// built.
				_Label191 = value;
			}
		}
	}

}
