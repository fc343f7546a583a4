/*
 * Holds the controls of a Windows Forms settings window as properties of the partial Form1 class,
 * each backed by a private field named with a leading underscore. Most properties only store and
 * return a control, and every setter carries MethodImplOptions.Synchronized, so each assignment
 * holds the lock on this form instance while getters read the field without it. Properties whose
 * controls raise events the form handles (track bars, the Lin_ text boxes, some menu items,
 * buttons, timers, two tab pages, two radio buttons and a few text boxes) follow one order: unhook
 * the handler from the old control, store the new control, then hook the handler onto it. Because
 * of that order, swapping or clearing a control through its property leaves this setter's handler
 * subscribed once on the current control and never on a discarded one. Writing a backing field
 * directly skips that wiring.
 */
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System.Runtime.CompilerServices;

namespace _022121_13_R01_04
{
	public partial class Form1 : System.Windows.Forms.Form
	{
		/// <summary>
		/// Plain pass-through property: the getter returns _Label162 and the setter stores the
		/// incoming Label with no event wiring. Assigning null leaves the property null, so any
		/// later reader of Label162 has to cope with that.
		/// </summary>
		internal virtual Label Label162
		{
			get
			{
				return _Label162;
			}
			// MethodImplOptions.Synchronized on an instance accessor makes the runtime lock on
			// this form object for the whole setter. Two threads assigning controls at once are
			// therefore serialised. The getter has no such attribute and reads the field without
			// taking the lock.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Only the field changes. Nothing is added to or removed from any Controls
				// collection, so replacing the label through this setter does not take the old
				// label off the screen.
				_Label162 = value;
			}
		}

		/// <summary>
		/// Same store-only shape as Label162. The label numbers in this run are not contiguous (162
		/// to 169, then 171 to 174), and each number has its own field, so no loop or index can
		/// reach them.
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

		/// <summary>
		/// Setting Label168 never touches Label169 or any neighbour. Each of these label setters
		/// writes exactly one field under the form lock and returns.
		/// </summary>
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
		/// TB_Cal_LC_VC0S has no TextChanged wiring, so its edits reach other code only when that
		/// code reads Text. The setter just swaps the stored reference.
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

		/// <summary>
		/// The VC0 and VC1 boxes come as S and O pairs (VC0S with VC0O, VC1S with VC1O). Each box
		/// is stored on its own, and none of the four setters links a box to its partner.
		/// </summary>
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
		/// Declared after VC1S but belongs by name to the VC0 pair. The order of declaration has no
		/// effect on behaviour, because each property touches only its own field.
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
		/// Container property only. Replacing GroupBox30 does not move any child controls; they
		/// stay parented to whatever container they were added to.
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

		/// <summary>
		/// Labels 130 to 141 are plain stores like the rest. Their setters hold the form lock only
		/// for the single field write.
		/// </summary>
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

		/// <summary>
		/// Label107 to Label110 keep the same pattern. A null assignment is accepted silently
		/// because no member of the stored Label is used here.
		/// </summary>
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
		/// The TB_Cal_AC_ boxes come as N and L variants for Pscale, Qscale, Sscale, Poffset,
		/// Qoffset, Ioffset and Igain. Each variant has its own field and property, and none of
		/// these setters wires an event.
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

		/// <summary>
		/// Sscale's N box is declared before its L box, while Qscale's L box comes first.
		/// Declaration order is irrelevant here, so code must pick the variant by name.
		/// </summary>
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

		/// <summary>
		/// PoffsetN and PscaleN sit next to each other but are independent. Writing one text box
		/// reference never updates the other.
		/// </summary>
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

		/// <summary>
		/// IoffsetL is declared well apart from IoffsetN further down. The two are matched only by
		/// name, with nothing shared between their setters.
		/// </summary>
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

		/// <summary>
		/// Labels 111 to 129 repeat the store-only pattern. Renumbering or removing one means
		/// changing both its property and its backing field, since each getter names the field
		/// directly.
		/// </summary>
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
		/// Unlike the Igain and Ioffset pairs, Ugain and Uoffset each have one property, with no N
		/// or L variant.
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

		/// <summary>
		/// IgainN is declared here and IgainL a few properties later. Both are plain text-box
		/// stores with no handler.
		/// </summary>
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

		/// <summary>
		/// Label143 and GroupBox32 are plain containers or captions with no wiring.
		/// </summary>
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
		/// TB_Cal_M_VFS is a plain text box. Whatever value it holds is read elsewhere from its
		/// Text property.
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
		/// Matches TB_Cal_M_DACS further down by name. They are separate fields with no shared
		/// handler.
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
				_Label191 = value;
			}
		}

		/// <summary>
		/// The setter wires no events on TabControl1. Among these properties, only TabPageModbusTcp
		/// and TabPageFW receive Enter and Leave handlers.
		/// </summary>
		internal virtual TabControl TabControl1
		{
			get
			{
				return _TabControl1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabControl1 = value;
			}
		}

		/// <summary>
		/// TabPageAlm1 and TabPageAlm2 are stored without handlers, so switching to them runs no
		/// page-level code from these properties.
		/// </summary>
		internal virtual TabPage TabPageAlm1
		{
			get
			{
				return _TabPageAlm1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabPageAlm1 = value;
			}
		}

		internal virtual TabPage TabPageAlm2
		{
			get
			{
				return _TabPageAlm2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabPageAlm2 = value;
			}
		}

		/// <summary>
		/// GB_Alm_1_T is a plain group box. The alarm 1 and alarm 2 controls that follow mirror
		/// each other, with _1_ or _2_ in their names.
		/// </summary>
		internal virtual GroupBox GB_Alm_1_T
		{
			get
			{
				return _GB_Alm_1_T;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GB_Alm_1_T = value;
			}
		}

		/// <summary>
		/// A plain label beside Track_Alm_1_T_V_H_Value. Nothing here links it to the track bar, so
		/// its text changes only when some code assigns it.
		/// </summary>
		internal virtual Label Lab_Alm_1_T_V_H_Value
		{
			get
			{
				return _Lab_Alm_1_T_V_H_Value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lab_Alm_1_T_V_H_Value = value;
			}
		}

		/// <summary>
		/// Unlike the plain properties, this setter keeps AllTrackBars_Scroll attached to whichever
		/// TrackBar is current. The same handler is hooked by six track-bar properties here:
		/// Track_Alm_1_T_V_H_Value, Track_Resp_Peak, Track_Disp_LED_Intensity,
		/// Track_Alm_1_A_LED_Intensity, Track_Alm_2_T_V_H_Value and Track_Alm_2_A_LED_Intensity.
		/// Any per-bar behaviour inside it can come only from the sender argument.
		/// </summary>
		internal virtual TrackBar Track_Alm_1_T_V_H_Value
		{
			get
			{
				return _Track_Alm_1_T_V_H_Value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Removal works even with a fresh delegate, because delegate equality compares the
				// target and the method. An AllTrackBars_Scroll delegate bound to this form
				// therefore matches the one added on an earlier assignment.
				System.EventHandler handler = AllTrackBars_Scroll;
				// Copies the current field into a local before it is overwritten, so the old
				// TrackBar can still be unhooked after the field points at the new one.
				TrackBar trackBar = _Track_Alm_1_T_V_H_Value;
				// Trace of the cases: on the first assignment the field is null, so nothing is
				// removed and bar A is hooked once. Assigning A again removes and re-adds, leaving
				// one subscription. Assigning null removes A's subscription and hooks nothing.
				if (trackBar != null)
				{
					trackBar.Scroll -= handler;
				}
				// From this point the getter returns the new bar, even though the attach below has
				// not run yet.
				_Track_Alm_1_T_V_H_Value = value;
				trackBar = _Track_Alm_1_T_V_H_Value;
				// Null is allowed. Assigning null leaves the old bar unhooked and the property
				// empty, without an exception.
				if (trackBar != null)
				{
					// Scroll is raised when the user moves the thumb with mouse or keyboard, not
					// when Value is set from code. Programmatic changes to this bar therefore do
					// not reach AllTrackBars_Scroll.
					trackBar.Scroll += handler;
				}
			}
		}

		/// <summary>
		/// Below and Above are two plain text boxes for alarm 1. Neither has a TextChanged handler,
		/// so edits to them trigger no code from these properties.
		/// </summary>
		internal virtual TextBox TB_Alm_1_T_V_H_Below
		{
			get
			{
				return _TB_Alm_1_T_V_H_Below;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Alm_1_T_V_H_Below = value;
			}
		}

		internal virtual TextBox TB_Alm_1_T_V_H_Above
		{
			get
			{
				return _TB_Alm_1_T_V_H_Above;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Alm_1_T_V_H_Above = value;
			}
		}

		/// <summary>
		/// StatusStrip1 and MenuStrip1 are stored without wiring. Only individual menu items get
		/// handlers.
		/// </summary>
		internal virtual StatusStrip StatusStrip1
		{
			get
			{
				return _StatusStrip1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_StatusStrip1 = value;
			}
		}

		internal virtual MenuStrip MenuStrip1
		{
			get
			{
				return _MenuStrip1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_MenuStrip1 = value;
			}
		}

		/// <summary>
		/// Of the menu items here, only Exit, Load, SaveToolStripMenuItem1 and LoadFactoryDefaults
		/// get Click wiring. File, Open, Save, APM and both About items are stored without
		/// handlers.
		/// </summary>
		internal virtual ToolStripMenuItem FileToolStripMenuItem
		{
			get
			{
				return _FileToolStripMenuItem;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_FileToolStripMenuItem = value;
			}
		}

		/// <summary>
		/// OpenToolStripMenuItem gets no Click wiring from its setter, unlike
		/// LoadToolStripMenuItem, which hooks LoadToolStripMenuItem_Click.
		/// </summary>
		internal virtual ToolStripMenuItem OpenToolStripMenuItem
		{
			get
			{
				return _OpenToolStripMenuItem;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_OpenToolStripMenuItem = value;
			}
		}

		/// <summary>
		/// SaveToolStripMenuItem is the unwired one. The wired save item is SaveToolStripMenuItem1,
		/// whose name differs only by the trailing digit.
		/// </summary>
		internal virtual ToolStripMenuItem SaveToolStripMenuItem
		{
			get
			{
				return _SaveToolStripMenuItem;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_SaveToolStripMenuItem = value;
			}
		}

		/// <summary>
		/// Keeps ExitToolStripMenuItem_Click attached to the current Exit item, using the same
		/// unhook, store, hook order as the track bars.
		/// </summary>
		internal virtual ToolStripMenuItem ExitToolStripMenuItem
		{
			get
			{
				return _ExitToolStripMenuItem;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The delegate is bound to this form instance, so the click handler runs against
				// the form whose setter wired it.
				System.EventHandler handler = ExitToolStripMenuItem_Click;
				ToolStripMenuItem toolStripMenuItem = _ExitToolStripMenuItem;
				if (toolStripMenuItem != null)
				{
					// Removing first stops a second subscription when the same item is assigned
					// again. Without it, three assignments of one item would make each click call
					// ExitToolStripMenuItem_Click three times.
					toolStripMenuItem.Click -= handler;
				}
				_ExitToolStripMenuItem = value;
				toolStripMenuItem = _ExitToolStripMenuItem;
				if (toolStripMenuItem != null)
				{
					// Attaches only when the new value is non-null, so clearing the property
					// leaves no handler on any item.
					toolStripMenuItem.Click += handler;
				}
			}
		}

		/// <summary>
		/// APMToolStripMenuItem is a plain store. Clicking it raises Click, but no handler is
		/// attached here.
		/// </summary>
		internal virtual ToolStripMenuItem APMToolStripMenuItem
		{
			get
			{
				return _APMToolStripMenuItem;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_APMToolStripMenuItem = value;
			}
		}

		/// <summary>
		/// Keeps LoadToolStripMenuItem_Click on the current Load item. A replaced item is unhooked
		/// before the field changes, so clicking the old item no longer runs the handler.
		/// </summary>
		internal virtual ToolStripMenuItem LoadToolStripMenuItem
		{
			get
			{
				return _LoadToolStripMenuItem;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Prepared once and reused for both removal and addition, so the pair always
				// refers to the same method on this form.
				System.EventHandler handler = LoadToolStripMenuItem_Click;
				ToolStripMenuItem toolStripMenuItem = _LoadToolStripMenuItem;
				if (toolStripMenuItem != null)
				{
					toolStripMenuItem.Click -= handler;
				}
				_LoadToolStripMenuItem = value;
				toolStripMenuItem = _LoadToolStripMenuItem;
				if (toolStripMenuItem != null)
				{
					// After this line one LoadToolStripMenuItem_Click subscription exists on the
					// new item, whatever the item's previous subscription state was from this
					// setter.
					toolStripMenuItem.Click += handler;
				}
			}
		}

		/// <summary>
		/// The trailing 1 tells this item apart from SaveToolStripMenuItem. Only this one is wired,
		/// to SaveToolStripMenuItem1_Click.
		/// </summary>
		internal virtual ToolStripMenuItem SaveToolStripMenuItem1
		{
			get
			{
				return _SaveToolStripMenuItem1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = SaveToolStripMenuItem1_Click;
				ToolStripMenuItem toolStripMenuItem = _SaveToolStripMenuItem1;
				if (toolStripMenuItem != null)
				{
					// Unhooks the previous save item so that an item taken out of the menu stops
					// invoking SaveToolStripMenuItem1_Click.
					toolStripMenuItem.Click -= handler;
				}
				_SaveToolStripMenuItem1 = value;
				toolStripMenuItem = _SaveToolStripMenuItem1;
				if (toolStripMenuItem != null)
				{
					toolStripMenuItem.Click += handler;
				}
			}
		}

		/// <summary>
		/// AboutToolStripMenuItem and the second About item after it are stored without Click
		/// handlers.
		/// </summary>
		internal virtual ToolStripMenuItem AboutToolStripMenuItem
		{
			get
			{
				return _AboutToolStripMenuItem;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_AboutToolStripMenuItem = value;
			}
		}

		internal virtual ToolStripMenuItem AboutDorderiaConfiguratorToolStripMenuItem1
		{
			get
			{
				return _AboutDorderiaConfiguratorToolStripMenuItem1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_AboutDorderiaConfiguratorToolStripMenuItem1 = value;
			}
		}

		/// <summary>
		/// GroupBox5 and TabPageResponse are plain containers.
		/// </summary>
		internal virtual GroupBox GroupBox5
		{
			get
			{
				return _GroupBox5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox5 = value;
			}
		}

		internal virtual TabPage TabPageResponse
		{
			get
			{
				return _TabPageResponse;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabPageResponse = value;
			}
		}

		/// <summary>
		/// The status labels are plain stores. Changing what they show means assigning Text on the
		/// label, not replacing the label through this property.
		/// </summary>
		internal virtual ToolStripStatusLabel ToolStripStatusLabel1
		{
			get
			{
				return _ToolStripStatusLabel1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ToolStripStatusLabel1 = value;
			}
		}

		internal virtual ToolStripStatusLabel ToolStripStatusLabel2
		{
			get
			{
				return _ToolStripStatusLabel2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ToolStripStatusLabel2 = value;
			}
		}

		/// <summary>
		/// GB_Resp_Peak is a plain group box. Its track bar and label are separate properties.
		/// </summary>
		internal virtual GroupBox GB_Resp_Peak
		{
			get
			{
				return _GB_Resp_Peak;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GB_Resp_Peak = value;
			}
		}

		/// <summary>
		/// The second user of AllTrackBars_Scroll. Lab_Resp_Peak, declared just below, is a plain
		/// label with no link set here.
		/// </summary>
		internal virtual TrackBar Track_Resp_Peak
		{
			get
			{
				return _Track_Resp_Peak;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = AllTrackBars_Scroll;
				TrackBar trackBar = _Track_Resp_Peak;
				if (trackBar != null)
				{
					// Removing from the old bar before the field moves on means a bar dropped from
					// the form stops calling the shared handler.
					trackBar.Scroll -= handler;
				}
				_Track_Resp_Peak = value;
				trackBar = _Track_Resp_Peak;
				if (trackBar != null)
				{
					// Attaches the shared handler to the new bar, so moving Track_Resp_Peak raises
					// the same AllTrackBars_Scroll as the other five bars.
					trackBar.Scroll += handler;
				}
			}
		}

		/// <summary>
		/// The separators are plain ToolStripSeparator stores with no events.
		/// </summary>
		internal virtual ToolStripSeparator ToolStripSeparator2
		{
			get
			{
				return _ToolStripSeparator2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ToolStripSeparator2 = value;
			}
		}

		internal virtual ToolStripSeparator ToolStripSeparator3
		{
			get
			{
				return _ToolStripSeparator3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ToolStripSeparator3 = value;
			}
		}

		internal virtual ToolStripSeparator ToolStripSeparator1
		{
			get
			{
				return _ToolStripSeparator1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ToolStripSeparator1 = value;
			}
		}

		/// <summary>
		/// Lab_Resp_Peak has no wiring; its Text changes only when code assigns it.
		/// </summary>
		internal virtual Label Lab_Resp_Peak
		{
			get
			{
				return _Lab_Resp_Peak;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lab_Resp_Peak = value;
			}
		}

		internal virtual ToolStripSeparator ToolStripSeparator5
		{
			get
			{
				return _ToolStripSeparator5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_ToolStripSeparator5 = value;
			}
		}

		/// <summary>
		/// Keeps LoadFactoryDefaultsToolStripMenuItem_Click attached to the current item in the
		/// same detach-then-attach order.
		/// </summary>
		internal virtual ToolStripMenuItem LoadFactoryDefaultsToolStripMenuItem
		{
			get
			{
				return _LoadFactoryDefaultsToolStripMenuItem;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = LoadFactoryDefaultsToolStripMenuItem_Click;
				ToolStripMenuItem toolStripMenuItem = _LoadFactoryDefaultsToolStripMenuItem;
				if (toolStripMenuItem != null)
				{
					// Unhooking here ensures an item that is no longer current cannot still
					// trigger the handler.
					toolStripMenuItem.Click -= handler;
				}
				_LoadFactoryDefaultsToolStripMenuItem = value;
				toolStripMenuItem = _LoadFactoryDefaultsToolStripMenuItem;
				if (toolStripMenuItem != null)
				{
					// Hooks the new item. A null assignment skips this and leaves nothing wired.
					toolStripMenuItem.Click += handler;
				}
			}
		}

		/// <summary>
		/// TabPageScale is stored without Enter or Leave handlers, unlike TabPageModbusTcp and
		/// TabPageFW.
		/// </summary>
		internal virtual TabPage TabPageScale
		{
			get
			{
				return _TabPageScale;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabPageScale = value;
			}
		}

		/// <summary>
		/// The Val and Hys panels for alarm 1 are separate plain properties. Neither RB_Alm_1_T_V_H
		/// nor RB_Alm_1_T_V_D has a handler wired in its setter, so nothing here toggles the panels
		/// when those buttons change.
		/// </summary>
		internal virtual Panel Panel_Alm_1_T_V_H_Val
		{
			get
			{
				return _Panel_Alm_1_T_V_H_Val;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel_Alm_1_T_V_H_Val = value;
			}
		}

		internal virtual Panel Panel_Alm_1_T_V_H_Hys
		{
			get
			{
				return _Panel_Alm_1_T_V_H_Hys;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel_Alm_1_T_V_H_Hys = value;
			}
		}

		/// <summary>
		/// TabPageAin and TabPageAout are plain tab pages without handlers.
		/// </summary>
		internal virtual TabPage TabPageAin
		{
			get
			{
				return _TabPageAin;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabPageAin = value;
			}
		}

		internal virtual TabPage TabPageAout
		{
			get
			{
				return _TabPageAout;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabPageAout = value;
			}
		}

		/// <summary>
		/// One of two tab pages with handlers: Enter runs TabPageModbusTcp_Enter and Leave runs
		/// TabPageModbusTcp_Leave. Both are unhooked and hooked together, so the page never ends up
		/// with one of the pair attached and not the other.
		/// </summary>
		internal virtual TabPage TabPageModbusTcp
		{
			get
			{
				return _TabPageModbusTcp;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Both delegates are built before any change, so the same pair is used for removal
				// from the old page and attachment to the new one.
				System.EventHandler enterHandler = TabPageModbusTcp_Enter;
				System.EventHandler leaveHandler = TabPageModbusTcp_Leave;
				TabPage tabPage = _TabPageModbusTcp;
				if (tabPage != null)
				{
					// Enter and Leave are focus events. They fire as focus moves into or out of
					// the page's controls, which is how tab switches usually reach these handlers.
					tabPage.Enter -= enterHandler;
					tabPage.Leave -= leaveHandler;
				}
				// Stores the new page between the two blocks. Until the block below runs, the new
				// page has no Enter or Leave handler from this setter.
				_TabPageModbusTcp = value;
				tabPage = _TabPageModbusTcp;
				if (tabPage != null)
				{
					// The order of attachment does not decide which handler fires first; Enter and
					// Leave follow focus movement, not subscription order.
					tabPage.Enter += enterHandler;
					tabPage.Leave += leaveHandler;
				}
			}
		}

		/// <summary>
		/// TabPageDisplay and GroupBox20 are plain containers.
		/// </summary>
		internal virtual TabPage TabPageDisplay
		{
			get
			{
				return _TabPageDisplay;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabPageDisplay = value;
			}
		}

		internal virtual GroupBox GroupBox20
		{
			get
			{
				return _GroupBox20;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox20 = value;
			}
		}

		/// <summary>
		/// RB_Disp_LDP_0 to RB_Disp_LDP_3 are four radio buttons with no CheckedChanged wiring.
		/// Which one is checked can only be learned by reading their Checked state.
		/// </summary>
		internal virtual RadioButton RB_Disp_LDP_0
		{
			get
			{
				return _RB_Disp_LDP_0;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Disp_LDP_0 = value;
			}
		}

		internal virtual RadioButton RB_Disp_LDP_1
		{
			get
			{
				return _RB_Disp_LDP_1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Disp_LDP_1 = value;
			}
		}

		internal virtual RadioButton RB_Disp_LDP_2
		{
			get
			{
				return _RB_Disp_LDP_2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Disp_LDP_2 = value;
			}
		}

		internal virtual RadioButton RB_Disp_LDP_3
		{
			get
			{
				return _RB_Disp_LDP_3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Disp_LDP_3 = value;
			}
		}

		/// <summary>
		/// GroupBox6 and Lab_Disp_Def_Mess_Edit are plain stores.
		/// </summary>
		internal virtual GroupBox GroupBox6
		{
			get
			{
				return _GroupBox6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox6 = value;
			}
		}

		internal virtual Label Lab_Disp_Def_Mess_Edit
		{
			get
			{
				return _Lab_Disp_Def_Mess_Edit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lab_Disp_Def_Mess_Edit = value;
			}
		}

		internal virtual GroupBox GroupBox1
		{
			get
			{
				return _GroupBox1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox1 = value;
			}
		}

		/// <summary>
		/// The CB_Disp_BGS_ check boxes (Centre, Percent, Peak_Hold, Peak_Digit, Peak_Bar, BarSwop
		/// and Mirror) get no CheckedChanged handler from their setters. Ticking one changes only
		/// that box's own Checked state.
		/// </summary>
		internal virtual CheckBox CB_Disp_BGS_Centre
		{
			get
			{
				return _CB_Disp_BGS_Centre;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Disp_BGS_Centre = value;
			}
		}

		internal virtual CheckBox CB_Disp_BGS_Percent
		{
			get
			{
				return _CB_Disp_BGS_Percent;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Disp_BGS_Percent = value;
			}
		}

		internal virtual CheckBox CB_Disp_BGS_Peak_Hold
		{
			get
			{
				return _CB_Disp_BGS_Peak_Hold;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Disp_BGS_Peak_Hold = value;
			}
		}

		/// <summary>
		/// Lab_Disp_BGS_BGST_1 to _5 are five plain labels. Each has its own field, so they cannot
		/// be reached by index.
		/// </summary>
		internal virtual Label Lab_Disp_BGS_BGST_1
		{
			get
			{
				return _Lab_Disp_BGS_BGST_1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lab_Disp_BGS_BGST_1 = value;
			}
		}

		internal virtual Label Lab_Disp_BGS_BGST_2
		{
			get
			{
				return _Lab_Disp_BGS_BGST_2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lab_Disp_BGS_BGST_2 = value;
			}
		}

		internal virtual Label Lab_Disp_BGS_BGST_3
		{
			get
			{
				return _Lab_Disp_BGS_BGST_3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lab_Disp_BGS_BGST_3 = value;
			}
		}

		internal virtual Label Lab_Disp_BGS_BGST_4
		{
			get
			{
				return _Lab_Disp_BGS_BGST_4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lab_Disp_BGS_BGST_4 = value;
			}
		}

		internal virtual Label Lab_Disp_BGS_BGST_5
		{
			get
			{
				return _Lab_Disp_BGS_BGST_5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lab_Disp_BGS_BGST_5 = value;
			}
		}

		internal virtual CheckBox CB_Disp_BGS_Peak_Digit
		{
			get
			{
				return _CB_Disp_BGS_Peak_Digit;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Disp_BGS_Peak_Digit = value;
			}
		}

		/// <summary>
		/// Disp_Max and Disp_Min are plain text boxes. Nothing here checks their relative order or
		/// parses their Text.
		/// </summary>
		internal virtual TextBox TB_Disp_BGS_Disp_Max
		{
			get
			{
				return _TB_Disp_BGS_Disp_Max;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Disp_BGS_Disp_Max = value;
			}
		}

		internal virtual TextBox TB_Disp_BGS_Disp_Min
		{
			get
			{
				return _TB_Disp_BGS_Disp_Min;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Disp_BGS_Disp_Min = value;
			}
		}

		/// <summary>
		/// GroupBox2 is a plain container.
		/// </summary>
		internal virtual GroupBox GroupBox2
		{
			get
			{
				return _GroupBox2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox2 = value;
			}
		}

		/// <summary>
		/// None of the RB_AI_IS_ radio buttons wires CheckedChanged in its setter, so switching
		/// between them raises no handler from these properties.
		/// </summary>
		internal virtual RadioButton RB_AI_IS_AC_C_CT
		{
			get
			{
				return _RB_AI_IS_AC_C_CT;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_AI_IS_AC_C_CT = value;
			}
		}

		internal virtual RadioButton RB_AI_IS_AC_V
		{
			get
			{
				return _RB_AI_IS_AC_V;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_AI_IS_AC_V = value;
			}
		}

		/// <summary>
		/// GB_AO_R holds-by-name TB_AO_R_20 and TB_AO_R_4, which are plain text boxes with no
		/// TextChanged wiring.
		/// </summary>
		internal virtual GroupBox GB_AO_R
		{
			get
			{
				return _GB_AO_R;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GB_AO_R = value;
			}
		}

		internal virtual TextBox TB_AO_R_20
		{
			get
			{
				return _TB_AO_R_20;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_AO_R_20 = value;
			}
		}

		internal virtual TextBox TB_AO_R_4
		{
			get
			{
				return _TB_AO_R_4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_AO_R_4 = value;
			}
		}

		/// <summary>
		/// The AC_C, AC_AP and AC_RP radio buttons each come as a CT and Shunt pair, all plain
		/// stores.
		/// </summary>
		internal virtual RadioButton RB_AI_IS_AC_C_Shunt
		{
			get
			{
				return _RB_AI_IS_AC_C_Shunt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_AI_IS_AC_C_Shunt = value;
			}
		}

		internal virtual RadioButton RB_AI_IS_AC_AP_CT
		{
			get
			{
				return _RB_AI_IS_AC_AP_CT;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_AI_IS_AC_AP_CT = value;
			}
		}

		internal virtual RadioButton RB_AI_IS_AC_AP_Shunt
		{
			get
			{
				return _RB_AI_IS_AC_AP_Shunt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_AI_IS_AC_AP_Shunt = value;
			}
		}

		internal virtual RadioButton RB_AI_IS_AC_RP_CT
		{
			get
			{
				return _RB_AI_IS_AC_RP_CT;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_AI_IS_AC_RP_CT = value;
			}
		}

		internal virtual RadioButton RB_AI_IS_AC_RP_Shunt
		{
			get
			{
				return _RB_AI_IS_AC_RP_Shunt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_AI_IS_AC_RP_Shunt = value;
			}
		}

		/// <summary>
		/// The DC_C and DC_P radio buttons come as Dir and Shunt pairs. RB_AI_IS_Freq sits between
		/// them and is also plain.
		/// </summary>
		internal virtual RadioButton RB_AI_IS_DC_C_Dir
		{
			get
			{
				return _RB_AI_IS_DC_C_Dir;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_AI_IS_DC_C_Dir = value;
			}
		}

		internal virtual RadioButton RB_AI_IS_DC_C_Shunt
		{
			get
			{
				return _RB_AI_IS_DC_C_Shunt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_AI_IS_DC_C_Shunt = value;
			}
		}

		internal virtual RadioButton RB_AI_IS_DC_P_Dir
		{
			get
			{
				return _RB_AI_IS_DC_P_Dir;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_AI_IS_DC_P_Dir = value;
			}
		}

		internal virtual RadioButton RB_AI_IS_Freq
		{
			get
			{
				return _RB_AI_IS_Freq;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_AI_IS_Freq = value;
			}
		}

		internal virtual RadioButton RB_AI_IS_DC_P_Shunt
		{
			get
			{
				return _RB_AI_IS_DC_P_Shunt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_AI_IS_DC_P_Shunt = value;
			}
		}

		internal virtual GroupBox GroupBox11
		{
			get
			{
				return _GroupBox11;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox11 = value;
			}
		}

		/// <summary>
		/// The RB_Resp_ groups (B, Alm, D, Mod and Dac) each have VSlow, Fast, Medium and Slow
		/// buttons with no handlers.
		/// </summary>
		internal virtual RadioButton RB_Resp_B_VSlow
		{
			get
			{
				return _RB_Resp_B_VSlow;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Resp_B_VSlow = value;
			}
		}

		internal virtual RadioButton RB_Resp_B_Fast
		{
			get
			{
				return _RB_Resp_B_Fast;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Resp_B_Fast = value;
			}
		}

		internal virtual RadioButton RB_Resp_B_Medium
		{
			get
			{
				return _RB_Resp_B_Medium;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Resp_B_Medium = value;
			}
		}

		internal virtual RadioButton RB_Resp_B_Slow
		{
			get
			{
				return _RB_Resp_B_Slow;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Resp_B_Slow = value;
			}
		}

		internal virtual GroupBox GroupBox7
		{
			get
			{
				return _GroupBox7;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox7 = value;
			}
		}

		internal virtual RadioButton RB_Resp_Alm_VSlow
		{
			get
			{
				return _RB_Resp_Alm_VSlow;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Resp_Alm_VSlow = value;
			}
		}

		internal virtual RadioButton RB_Resp_Alm_Fast
		{
			get
			{
				return _RB_Resp_Alm_Fast;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Resp_Alm_Fast = value;
			}
		}

		internal virtual RadioButton RB_Resp_Alm_Medium
		{
			get
			{
				return _RB_Resp_Alm_Medium;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Resp_Alm_Medium = value;
			}
		}

		internal virtual RadioButton RB_Resp_Alm_Slow
		{
			get
			{
				return _RB_Resp_Alm_Slow;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Resp_Alm_Slow = value;
			}
		}

		/// <summary>
		/// This member is spelled Vslow with a lowercase s, unlike VSlow in the other four RB_Resp_
		/// groups. Code that refers to it must use this exact spelling.
		/// </summary>
		internal virtual RadioButton RB_Resp_D_Vslow
		{
			get
			{
				return _RB_Resp_D_Vslow;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Resp_D_Vslow = value;
			}
		}

		internal virtual RadioButton RB_Resp_D_Fast
		{
			get
			{
				return _RB_Resp_D_Fast;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Resp_D_Fast = value;
			}
		}

		internal virtual RadioButton RB_Resp_D_Medium
		{
			get
			{
				return _RB_Resp_D_Medium;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Resp_D_Medium = value;
			}
		}

		internal virtual RadioButton RB_Resp_D_Slow
		{
			get
			{
				return _RB_Resp_D_Slow;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Resp_D_Slow = value;
			}
		}

		/// <summary>
		/// The Cur IP boxes are four separate text boxes numbered _1 to _4, one per part. None of
		/// the Cur boxes has a handler.
		/// </summary>
		internal virtual TextBox TB_Mod_Tcp_Cur_IP_1
		{
			get
			{
				return _TB_Mod_Tcp_Cur_IP_1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_IP_1 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_IP_2
		{
			get
			{
				return _TB_Mod_Tcp_Cur_IP_2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_IP_2 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_IP_3
		{
			get
			{
				return _TB_Mod_Tcp_Cur_IP_3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_IP_3 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_IP_4
		{
			get
			{
				return _TB_Mod_Tcp_Cur_IP_4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_IP_4 = value;
			}
		}

		/// <summary>
		/// The Static IP boxes mirror the Cur ones in shape and, like them, get no TextChanged
		/// wiring.
		/// </summary>
		internal virtual TextBox TB_Mod_Tcp_Static_IP_1
		{
			get
			{
				return _TB_Mod_Tcp_Static_IP_1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_IP_1 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Static_IP_2
		{
			get
			{
				return _TB_Mod_Tcp_Static_IP_2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_IP_2 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Static_IP_3
		{
			get
			{
				return _TB_Mod_Tcp_Static_IP_3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_IP_3 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Static_IP_4
		{
			get
			{
				return _TB_Mod_Tcp_Static_IP_4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_IP_4 = value;
			}
		}

		internal virtual GroupBox GroupBox12
		{
			get
			{
				return _GroupBox12;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox12 = value;
			}
		}

		/// <summary>
		/// Keeps RB_Mod_En_Enable_CheckedChanged attached to the current Enable button. It and
		/// RB_Mod_En_Disable are the only radio buttons here with handlers, and each has its own
		/// method.
		/// </summary>
		internal virtual RadioButton RB_Mod_En_Enable
		{
			get
			{
				return _RB_Mod_En_Enable;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Built from this form's method, so removal and addition both match the same
				// target and method.
				System.EventHandler handler = RB_Mod_En_Enable_CheckedChanged;
				RadioButton radioButton = _RB_Mod_En_Enable;
				if (radioButton != null)
				{
					// Unhooking first stops a repeated assignment of the same button from stacking
					// subscriptions. Two assignments would otherwise mean two handler calls per
					// Checked change.
					radioButton.CheckedChanged -= handler;
				}
				_RB_Mod_En_Enable = value;
				radioButton = _RB_Mod_En_Enable;
				if (radioButton != null)
				{
					// CheckedChanged fires on both checking and unchecking. The handler runs on
					// either transition of this button.
					radioButton.CheckedChanged += handler;
				}
			}
		}

		/// <summary>
		/// The Disable counterpart, wired to RB_Mod_En_Disable_CheckedChanged. If both buttons
		/// share a container, selecting one unchecks the other, and both raise CheckedChanged for a
		/// single click.
		/// </summary>
		internal virtual RadioButton RB_Mod_En_Disable
		{
			get
			{
				return _RB_Mod_En_Disable;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = RB_Mod_En_Disable_CheckedChanged;
				RadioButton radioButton = _RB_Mod_En_Disable;
				if (radioButton != null)
				{
					radioButton.CheckedChanged -= handler;
				}
				_RB_Mod_En_Disable = value;
				radioButton = _RB_Mod_En_Disable;
				if (radioButton != null)
				{
					// Hooks the new Disable button. After any sequence of assignments, at most one
					// subscription from this setter remains.
					radioButton.CheckedChanged += handler;
				}
			}
		}

		/// <summary>
		/// The Cur MAC boxes are declared in the order 6, 5, 1, 2, 3, 4. Declaration order does not
		/// matter to the properties, so code addresses them by name.
		/// </summary>
		internal virtual TextBox TB_Mod_Tcp_Cur_MAC_6
		{
			get
			{
				return _TB_Mod_Tcp_Cur_MAC_6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_MAC_6 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_MAC_5
		{
			get
			{
				return _TB_Mod_Tcp_Cur_MAC_5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_MAC_5 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_MAC_1
		{
			get
			{
				return _TB_Mod_Tcp_Cur_MAC_1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_MAC_1 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_MAC_2
		{
			get
			{
				return _TB_Mod_Tcp_Cur_MAC_2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_MAC_2 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_MAC_3
		{
			get
			{
				return _TB_Mod_Tcp_Cur_MAC_3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_MAC_3 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_MAC_4
		{
			get
			{
				return _TB_Mod_Tcp_Cur_MAC_4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_MAC_4 = value;
			}
		}

		/// <summary>
		/// RB_AI_IS_DC_V_D is plain like the other RB_AI_IS_ buttons.
		/// </summary>
		internal virtual RadioButton RB_AI_IS_DC_V_D
		{
			get
			{
				return _RB_AI_IS_DC_V_D;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_AI_IS_DC_V_D = value;
			}
		}

		/// <summary>
		/// GB_AO_M with RB_AO_M_4to20 and RB_AO_M_0to20 are plain stores. The two radio buttons
		/// have no CheckedChanged wiring.
		/// </summary>
		internal virtual GroupBox GB_AO_M
		{
			get
			{
				return _GB_AO_M;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GB_AO_M = value;
			}
		}

		internal virtual RadioButton RB_AO_M_4to20
		{
			get
			{
				return _RB_AO_M_4to20;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_AO_M_4to20 = value;
			}
		}

		internal virtual RadioButton RB_AO_M_0to20
		{
			get
			{
				return _RB_AO_M_0to20;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_AO_M_0to20 = value;
			}
		}

		/// <summary>
		/// CB_AO_A_Enab is a plain check box.
		/// </summary>
		internal virtual CheckBox CB_AO_A_Enab
		{
			get
			{
				return _CB_AO_A_Enab;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_AO_A_Enab = value;
			}
		}

		internal virtual GroupBox GroupBox8
		{
			get
			{
				return _GroupBox8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox8 = value;
			}
		}

		/// <summary>
		/// A plain label beside Track_Disp_LED_Intensity. Nothing links the two here.
		/// </summary>
		internal virtual Label Lab_Disp_LED_Intensity
		{
			get
			{
				return _Lab_Disp_LED_Intensity;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lab_Disp_LED_Intensity = value;
			}
		}

		/// <summary>
		/// The third user of AllTrackBars_Scroll, for the display LED intensity bar. Its scroll
		/// events go through the same shared method as the alarm and response bars.
		/// </summary>
		internal virtual TrackBar Track_Disp_LED_Intensity
		{
			get
			{
				return _Track_Disp_LED_Intensity;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = AllTrackBars_Scroll;
				TrackBar trackBar = _Track_Disp_LED_Intensity;
				if (trackBar != null)
				{
					// Detaches from the previous intensity bar, so a replaced bar stops driving
					// the shared handler.
					trackBar.Scroll -= handler;
				}
				_Track_Disp_LED_Intensity = value;
				trackBar = _Track_Disp_LED_Intensity;
				if (trackBar != null)
				{
					trackBar.Scroll += handler;
				}
			}
		}

		/// <summary>
		/// GroupBox3 is a plain container.
		/// </summary>
		internal virtual GroupBox GroupBox3
		{
			get
			{
				return _GroupBox3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox3 = value;
			}
		}

		/// <summary>
		/// RB_Disp_DC_LED_ has six colour buttons: Yellow, Blue, Green and Red here, and White and
		/// Orange later. All six are plain stores.
		/// </summary>
		internal virtual RadioButton RB_Disp_DC_LED_Yellow
		{
			get
			{
				return _RB_Disp_DC_LED_Yellow;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Disp_DC_LED_Yellow = value;
			}
		}

		internal virtual RadioButton RB_Disp_DC_LED_Blue
		{
			get
			{
				return _RB_Disp_DC_LED_Blue;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Disp_DC_LED_Blue = value;
			}
		}

		internal virtual RadioButton RB_Disp_DC_LED_Green
		{
			get
			{
				return _RB_Disp_DC_LED_Green;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Disp_DC_LED_Green = value;
			}
		}

		internal virtual RadioButton RB_Disp_DC_LED_Red
		{
			get
			{
				return _RB_Disp_DC_LED_Red;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Disp_DC_LED_Red = value;
			}
		}

		/// <summary>
		/// The GB_Alm_1_A controls (message text, LED flash and colour panels, output panels and
		/// their check boxes) are all plain properties.
		/// </summary>
		internal virtual GroupBox GB_Alm_1_A
		{
			get
			{
				return _GB_Alm_1_A;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GB_Alm_1_A = value;
			}
		}

		/// <summary>
		/// Lab_Alm_1_A_Mess_Text has no wiring; its text is set only by code that assigns it.
		/// </summary>
		internal virtual Label Lab_Alm_1_A_Mess_Text
		{
			get
			{
				return _Lab_Alm_1_A_Mess_Text;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lab_Alm_1_A_Mess_Text = value;
			}
		}

		internal virtual Panel Panel_Alm_1_A_LED_Flash
		{
			get
			{
				return _Panel_Alm_1_A_LED_Flash;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel_Alm_1_A_LED_Flash = value;
			}
		}

		/// <summary>
		/// Steady and Flash are plain radio buttons with no handler.
		/// </summary>
		internal virtual RadioButton RB_Alm_1_A_LED_Steady
		{
			get
			{
				return _RB_Alm_1_A_LED_Steady;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_1_A_LED_Steady = value;
			}
		}

		internal virtual RadioButton RB_Alm_1_A_LED_Flash
		{
			get
			{
				return _RB_Alm_1_A_LED_Flash;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_1_A_LED_Flash = value;
			}
		}

		/// <summary>
		/// CB_Alm_1_A_Mess_Enab has no CheckedChanged wiring, so ticking it runs no code from these
		/// properties.
		/// </summary>
		internal virtual CheckBox CB_Alm_1_A_Mess_Enab
		{
			get
			{
				return _CB_Alm_1_A_Mess_Enab;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Alm_1_A_Mess_Enab = value;
			}
		}

		internal virtual Panel Panel_Alm_1_A_LED_Col
		{
			get
			{
				return _Panel_Alm_1_A_LED_Col;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel_Alm_1_A_LED_Col = value;
			}
		}

		/// <summary>
		/// The alarm 1 LED colour buttons declared here (Yellow, Blue, Green, Red) are plain. White
		/// and Orange follow later.
		/// </summary>
		internal virtual RadioButton RB_Alm_1_A_LED_Yellow
		{
			get
			{
				return _RB_Alm_1_A_LED_Yellow;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_1_A_LED_Yellow = value;
			}
		}

		internal virtual RadioButton RB_Alm_1_A_LED_Blue
		{
			get
			{
				return _RB_Alm_1_A_LED_Blue;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_1_A_LED_Blue = value;
			}
		}

		internal virtual RadioButton RB_Alm_1_A_LED_Green
		{
			get
			{
				return _RB_Alm_1_A_LED_Green;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_1_A_LED_Green = value;
			}
		}

		internal virtual RadioButton RB_Alm_1_A_LED_Red
		{
			get
			{
				return _RB_Alm_1_A_LED_Red;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_1_A_LED_Red = value;
			}
		}

		/// <summary>
		/// The enable check boxes for message, LED and output are plain. Checking one does not
		/// enable its panel (Panel_Alm_1_A_LED_Col, Panel_Alm_1_A_LED_Flash or
		/// Panel_Alm_1_A_OP_Enab) through any handler set here.
		/// </summary>
		internal virtual CheckBox CB_Alm_1_A_LED_Enab
		{
			get
			{
				return _CB_Alm_1_A_LED_Enab;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Alm_1_A_LED_Enab = value;
			}
		}

		internal virtual Panel Panel_Alm_1_A_OP_Enab
		{
			get
			{
				return _Panel_Alm_1_A_OP_Enab;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel_Alm_1_A_OP_Enab = value;
			}
		}

		/// <summary>
		/// Off and On for the alarm 1 output are plain radio buttons.
		/// </summary>
		internal virtual RadioButton RB_Alm_1_A_OP_Off
		{
			get
			{
				return _RB_Alm_1_A_OP_Off;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_1_A_OP_Off = value;
			}
		}

		internal virtual RadioButton RB_Alm_1_A_OP_On
		{
			get
			{
				return _RB_Alm_1_A_OP_On;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_1_A_OP_On = value;
			}
		}

		internal virtual CheckBox CB_Alm_1_A_OP_Enab
		{
			get
			{
				return _CB_Alm_1_A_OP_Enab;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Alm_1_A_OP_Enab = value;
			}
		}

		/// <summary>
		/// CB_Alm_1_E_Enab is a plain check box.
		/// </summary>
		internal virtual CheckBox CB_Alm_1_E_Enab
		{
			get
			{
				return _CB_Alm_1_E_Enab;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Alm_1_E_Enab = value;
			}
		}

		/// <summary>
		/// Panel9 is a plain panel. Its counterpart for alarm 2 is Panel1, which breaks the _Alm_1_
		/// and _Alm_2_ naming used by the other pairs.
		/// </summary>
		internal virtual Panel Panel9
		{
			get
			{
				return _Panel9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel9 = value;
			}
		}

		/// <summary>
		/// The four RB_Alm_1_T_C_ buttons (Outside, Between, Below, Above) carry no handler.
		/// </summary>
		internal virtual RadioButton RB_Alm_1_T_C_Outside
		{
			get
			{
				return _RB_Alm_1_T_C_Outside;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_1_T_C_Outside = value;
			}
		}

		internal virtual RadioButton RB_Alm_1_T_C_Between
		{
			get
			{
				return _RB_Alm_1_T_C_Between;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_1_T_C_Between = value;
			}
		}

		internal virtual RadioButton RB_Alm_1_T_C_Below
		{
			get
			{
				return _RB_Alm_1_T_C_Below;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_1_T_C_Below = value;
			}
		}

		internal virtual RadioButton RB_Alm_1_T_C_Above
		{
			get
			{
				return _RB_Alm_1_T_C_Above;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_1_T_C_Above = value;
			}
		}

		/// <summary>
		/// GB_Alm_1_A_LED_Intensity and its label are plain. Only the track bar below is wired.
		/// </summary>
		internal virtual GroupBox GB_Alm_1_A_LED_Intensity
		{
			get
			{
				return _GB_Alm_1_A_LED_Intensity;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GB_Alm_1_A_LED_Intensity = value;
			}
		}

		internal virtual Label Lab_Alm_1_A_LED_Intensity
		{
			get
			{
				return _Lab_Alm_1_A_LED_Intensity;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lab_Alm_1_A_LED_Intensity = value;
			}
		}

		/// <summary>
		/// The fourth user of AllTrackBars_Scroll. The alarm 1 LED intensity bar shares the method
		/// with the display LED intensity bar above.
		/// </summary>
		internal virtual TrackBar Track_Alm_1_A_LED_Intensity
		{
			get
			{
				return _Track_Alm_1_A_LED_Intensity;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = AllTrackBars_Scroll;
				TrackBar trackBar = _Track_Alm_1_A_LED_Intensity;
				if (trackBar != null)
				{
					trackBar.Scroll -= handler;
				}
				_Track_Alm_1_A_LED_Intensity = value;
				trackBar = _Track_Alm_1_A_LED_Intensity;
				if (trackBar != null)
				{
					// Hooks the shared handler onto the new bar. Assigning the same bar twice
					// still leaves one subscription, because the removal above ran first.
					trackBar.Scroll += handler;
				}
			}
		}

		/// <summary>
		/// Panel_Alm_1_T_V_D_Val is plain, and so are its TopUpper, TopLower, BottomUpper and
		/// BottomLower boxes.
		/// </summary>
		internal virtual Panel Panel_Alm_1_T_V_D_Val
		{
			get
			{
				return _Panel_Alm_1_T_V_D_Val;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel_Alm_1_T_V_D_Val = value;
			}
		}

		/// <summary>
		/// The four V_D text boxes have no TextChanged wiring. Nothing here keeps TopUpper above
		/// TopLower or the Bottom pair in order.
		/// </summary>
		internal virtual TextBox TB_Alm_1_T_V_D_TopUpper
		{
			get
			{
				return _TB_Alm_1_T_V_D_TopUpper;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Alm_1_T_V_D_TopUpper = value;
			}
		}

		internal virtual TextBox TB_Alm_1_T_V_D_TopLower
		{
			get
			{
				return _TB_Alm_1_T_V_D_TopLower;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Alm_1_T_V_D_TopLower = value;
			}
		}

		internal virtual TextBox TB_Alm_1_T_V_D_BottomUpper
		{
			get
			{
				return _TB_Alm_1_T_V_D_BottomUpper;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Alm_1_T_V_D_BottomUpper = value;
			}
		}

		internal virtual TextBox TB_Alm_1_T_V_D_BottomLower
		{
			get
			{
				return _TB_Alm_1_T_V_D_BottomLower;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Alm_1_T_V_D_BottomLower = value;
			}
		}

		/// <summary>
		/// RB_Alm_1_T_V_D and RB_Alm_1_T_V_H have no CheckedChanged wiring.
		/// </summary>
		internal virtual RadioButton RB_Alm_1_T_V_D
		{
			get
			{
				return _RB_Alm_1_T_V_D;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_1_T_V_D = value;
			}
		}

		internal virtual RadioButton RB_Alm_1_T_V_H
		{
			get
			{
				return _RB_Alm_1_T_V_H;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_1_T_V_H = value;
			}
		}

		/// <summary>
		/// White and Orange for alarm 1's LED are declared apart from the other four colours. All
		/// six are plain properties.
		/// </summary>
		internal virtual RadioButton RB_Alm_1_A_LED_White
		{
			get
			{
				return _RB_Alm_1_A_LED_White;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_1_A_LED_White = value;
			}
		}

		internal virtual RadioButton RB_Alm_1_A_LED_Orange
		{
			get
			{
				return _RB_Alm_1_A_LED_Orange;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_1_A_LED_Orange = value;
			}
		}

		/// <summary>
		/// Alarm 2 mirrors alarm 1 control for control, with _2_ in place of _1_ and Panel1 in
		/// place of Panel9. A change to one alarm's set of properties usually has a matching one in
		/// the other.
		/// </summary>
		internal virtual GroupBox GB_Alm_2_T
		{
			get
			{
				return _GB_Alm_2_T;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GB_Alm_2_T = value;
			}
		}

		internal virtual Panel Panel1
		{
			get
			{
				return _Panel1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel1 = value;
			}
		}

		/// <summary>
		/// The RB_Alm_2_T_C_ buttons match alarm 1's four and are plain stores.
		/// </summary>
		internal virtual RadioButton RB_Alm_2_T_C_Outside
		{
			get
			{
				return _RB_Alm_2_T_C_Outside;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_2_T_C_Outside = value;
			}
		}

		internal virtual RadioButton RB_Alm_2_T_C_Between
		{
			get
			{
				return _RB_Alm_2_T_C_Between;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_2_T_C_Between = value;
			}
		}

		internal virtual RadioButton RB_Alm_2_T_C_Below
		{
			get
			{
				return _RB_Alm_2_T_C_Below;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_2_T_C_Below = value;
			}
		}

		internal virtual RadioButton RB_Alm_2_T_C_Above
		{
			get
			{
				return _RB_Alm_2_T_C_Above;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_2_T_C_Above = value;
			}
		}

		/// <summary>
		/// Alarm 2's V_D panel and its four text boxes are plain, as for alarm 1.
		/// </summary>
		internal virtual Panel Panel_Alm_2_T_V_D_Val
		{
			get
			{
				return _Panel_Alm_2_T_V_D_Val;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel_Alm_2_T_V_D_Val = value;
			}
		}

		internal virtual TextBox TB_Alm_2_T_V_D_TopUpper
		{
			get
			{
				return _TB_Alm_2_T_V_D_TopUpper;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Alm_2_T_V_D_TopUpper = value;
			}
		}

		internal virtual TextBox TB_Alm_2_T_V_D_TopLower
		{
			get
			{
				return _TB_Alm_2_T_V_D_TopLower;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Alm_2_T_V_D_TopLower = value;
			}
		}

		internal virtual TextBox TB_Alm_2_T_V_D_BottomUpper
		{
			get
			{
				return _TB_Alm_2_T_V_D_BottomUpper;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Alm_2_T_V_D_BottomUpper = value;
			}
		}

		internal virtual TextBox TB_Alm_2_T_V_D_BottomLower
		{
			get
			{
				return _TB_Alm_2_T_V_D_BottomLower;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Alm_2_T_V_D_BottomLower = value;
			}
		}

		/// <summary>
		/// RB_Alm_2_T_V_D and RB_Alm_2_T_V_H have no handlers.
		/// </summary>
		internal virtual RadioButton RB_Alm_2_T_V_D
		{
			get
			{
				return _RB_Alm_2_T_V_D;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_2_T_V_D = value;
			}
		}

		internal virtual RadioButton RB_Alm_2_T_V_H
		{
			get
			{
				return _RB_Alm_2_T_V_H;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_2_T_V_H = value;
			}
		}

		/// <summary>
		/// Panel_Alm_2_T_V_H_Hys and Lab_Alm_2_T_V_H_Value are plain stores.
		/// </summary>
		internal virtual Panel Panel_Alm_2_T_V_H_Hys
		{
			get
			{
				return _Panel_Alm_2_T_V_H_Hys;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel_Alm_2_T_V_H_Hys = value;
			}
		}

		internal virtual Label Lab_Alm_2_T_V_H_Value
		{
			get
			{
				return _Lab_Alm_2_T_V_H_Value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lab_Alm_2_T_V_H_Value = value;
			}
		}

		/// <summary>
		/// The fifth user of AllTrackBars_Scroll, for alarm 2's V_H value bar. It shares the method
		/// with alarm 1's matching bar.
		/// </summary>
		internal virtual TrackBar Track_Alm_2_T_V_H_Value
		{
			get
			{
				return _Track_Alm_2_T_V_H_Value;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = AllTrackBars_Scroll;
				TrackBar trackBar = _Track_Alm_2_T_V_H_Value;
				if (trackBar != null)
				{
					// Unhooks the previous alarm 2 value bar before the field is replaced.
					trackBar.Scroll -= handler;
				}
				_Track_Alm_2_T_V_H_Value = value;
				trackBar = _Track_Alm_2_T_V_H_Value;
				if (trackBar != null)
				{
					// Attaches the shared handler to the new alarm 2 value bar.
					trackBar.Scroll += handler;
				}
			}
		}

		/// <summary>
		/// Panel_Alm_2_T_V_H_Val and its Below and Above boxes are plain.
		/// </summary>
		internal virtual Panel Panel_Alm_2_T_V_H_Val
		{
			get
			{
				return _Panel_Alm_2_T_V_H_Val;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel_Alm_2_T_V_H_Val = value;
			}
		}

		internal virtual TextBox TB_Alm_2_T_V_H_Below
		{
			get
			{
				return _TB_Alm_2_T_V_H_Below;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Alm_2_T_V_H_Below = value;
			}
		}

		internal virtual TextBox TB_Alm_2_T_V_H_Above
		{
			get
			{
				return _TB_Alm_2_T_V_H_Above;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Alm_2_T_V_H_Above = value;
			}
		}

		/// <summary>
		/// CB_Alm_2_E_Enab is plain, like alarm 1's.
		/// </summary>
		internal virtual CheckBox CB_Alm_2_E_Enab
		{
			get
			{
				return _CB_Alm_2_E_Enab;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Alm_2_E_Enab = value;
			}
		}

		/// <summary>
		/// GB_Alm_2_A and its intensity group are plain containers.
		/// </summary>
		internal virtual GroupBox GB_Alm_2_A
		{
			get
			{
				return _GB_Alm_2_A;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GB_Alm_2_A = value;
			}
		}

		internal virtual GroupBox GB_Alm_2_A_LED_Intensity
		{
			get
			{
				return _GB_Alm_2_A_LED_Intensity;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GB_Alm_2_A_LED_Intensity = value;
			}
		}

		internal virtual Label Lab_Alm_2_A_LED_Intensity
		{
			get
			{
				return _Lab_Alm_2_A_LED_Intensity;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lab_Alm_2_A_LED_Intensity = value;
			}
		}

		/// <summary>
		/// The sixth and last user of AllTrackBars_Scroll here, for alarm 2's LED intensity.
		/// </summary>
		internal virtual TrackBar Track_Alm_2_A_LED_Intensity
		{
			get
			{
				return _Track_Alm_2_A_LED_Intensity;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = AllTrackBars_Scroll;
				TrackBar trackBar = _Track_Alm_2_A_LED_Intensity;
				if (trackBar != null)
				{
					// Removal from the old alarm 2 intensity bar uses a delegate equal to the one
					// added earlier, so it succeeds even though a new delegate object was built.
					trackBar.Scroll -= handler;
				}
				_Track_Alm_2_A_LED_Intensity = value;
				trackBar = _Track_Alm_2_A_LED_Intensity;
				if (trackBar != null)
				{
					// Subscribes the new bar. A null value skips this, leaving the property empty
					// with nothing wired.
					trackBar.Scroll += handler;
				}
			}
		}

		/// <summary>
		/// Alarm 2's LED colour panel and its six colour buttons (White, Orange, Yellow, Blue,
		/// Green, Red) are plain stores.
		/// </summary>
		internal virtual Panel Panel_Alm_2_A_LED_Col
		{
			get
			{
				return _Panel_Alm_2_A_LED_Col;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel_Alm_2_A_LED_Col = value;
			}
		}

		internal virtual RadioButton RB_Alm_2_A_LED_White
		{
			get
			{
				return _RB_Alm_2_A_LED_White;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_2_A_LED_White = value;
			}
		}

		internal virtual RadioButton RB_Alm_2_A_LED_Orange
		{
			get
			{
				return _RB_Alm_2_A_LED_Orange;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_2_A_LED_Orange = value;
			}
		}

		internal virtual RadioButton RB_Alm_2_A_LED_Yellow
		{
			get
			{
				return _RB_Alm_2_A_LED_Yellow;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_2_A_LED_Yellow = value;
			}
		}

		internal virtual RadioButton RB_Alm_2_A_LED_Blue
		{
			get
			{
				return _RB_Alm_2_A_LED_Blue;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_2_A_LED_Blue = value;
			}
		}

		internal virtual RadioButton RB_Alm_2_A_LED_Green
		{
			get
			{
				return _RB_Alm_2_A_LED_Green;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_2_A_LED_Green = value;
			}
		}

		internal virtual RadioButton RB_Alm_2_A_LED_Red
		{
			get
			{
				return _RB_Alm_2_A_LED_Red;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_2_A_LED_Red = value;
			}
		}

		/// <summary>
		/// Lab_Alm_2_A_Mess_Text and the Flash panel with Steady and Flash are plain.
		/// </summary>
		internal virtual Label Lab_Alm_2_A_Mess_Text
		{
			get
			{
				return _Lab_Alm_2_A_Mess_Text;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lab_Alm_2_A_Mess_Text = value;
			}
		}

		internal virtual Panel Panel_Alm_2_A_LED_Flash
		{
			get
			{
				return _Panel_Alm_2_A_LED_Flash;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel_Alm_2_A_LED_Flash = value;
			}
		}

		internal virtual RadioButton RB_Alm_2_A_LED_Steady
		{
			get
			{
				return _RB_Alm_2_A_LED_Steady;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_2_A_LED_Steady = value;
			}
		}

		internal virtual RadioButton RB_Alm_2_A_LED_Flash
		{
			get
			{
				return _RB_Alm_2_A_LED_Flash;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_2_A_LED_Flash = value;
			}
		}

		/// <summary>
		/// Alarm 2's message and LED enable check boxes are plain, as for alarm 1.
		/// </summary>
		internal virtual CheckBox CB_Alm_2_A_Mess_Enab
		{
			get
			{
				return _CB_Alm_2_A_Mess_Enab;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Alm_2_A_Mess_Enab = value;
			}
		}

		internal virtual CheckBox CB_Alm_2_A_LED_Enab
		{
			get
			{
				return _CB_Alm_2_A_LED_Enab;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Alm_2_A_LED_Enab = value;
			}
		}

		/// <summary>
		/// Alarm 2's output panel with Off, On and its enable check box are plain.
		/// </summary>
		internal virtual Panel Panel_Alm_2_A_OP_Enab
		{
			get
			{
				return _Panel_Alm_2_A_OP_Enab;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel_Alm_2_A_OP_Enab = value;
			}
		}

		internal virtual RadioButton RB_Alm_2_A_OP_Off
		{
			get
			{
				return _RB_Alm_2_A_OP_Off;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_2_A_OP_Off = value;
			}
		}

		internal virtual RadioButton RB_Alm_2_A_OP_On
		{
			get
			{
				return _RB_Alm_2_A_OP_On;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Alm_2_A_OP_On = value;
			}
		}

		internal virtual CheckBox CB_Alm_2_A_OP_Enab
		{
			get
			{
				return _CB_Alm_2_A_OP_Enab;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Alm_2_A_OP_Enab = value;
			}
		}

		/// <summary>
		/// GroupBox9 with the RB_Resp_Mod_ buttons are plain stores.
		/// </summary>
		internal virtual GroupBox GroupBox9
		{
			get
			{
				return _GroupBox9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox9 = value;
			}
		}

		internal virtual RadioButton RB_Resp_Mod_VSlow
		{
			get
			{
				return _RB_Resp_Mod_VSlow;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Resp_Mod_VSlow = value;
			}
		}

		internal virtual RadioButton RB_Resp_Mod_Fast
		{
			get
			{
				return _RB_Resp_Mod_Fast;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Resp_Mod_Fast = value;
			}
		}

		internal virtual RadioButton RB_Resp_Mod_Medium
		{
			get
			{
				return _RB_Resp_Mod_Medium;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Resp_Mod_Medium = value;
			}
		}

		internal virtual RadioButton RB_Resp_Mod_Slow
		{
			get
			{
				return _RB_Resp_Mod_Slow;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Resp_Mod_Slow = value;
			}
		}

		/// <summary>
		/// GroupBox4 with the RB_Resp_Dac_ buttons are plain stores.
		/// </summary>
		internal virtual GroupBox GroupBox4
		{
			get
			{
				return _GroupBox4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox4 = value;
			}
		}

		internal virtual RadioButton RB_Resp_Dac_VSlow
		{
			get
			{
				return _RB_Resp_Dac_VSlow;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Resp_Dac_VSlow = value;
			}
		}

		internal virtual RadioButton RB_Resp_Dac_Fast
		{
			get
			{
				return _RB_Resp_Dac_Fast;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Resp_Dac_Fast = value;
			}
		}

		internal virtual RadioButton RB_Resp_Dac_Medium
		{
			get
			{
				return _RB_Resp_Dac_Medium;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Resp_Dac_Medium = value;
			}
		}

		internal virtual RadioButton RB_Resp_Dac_Slow
		{
			get
			{
				return _RB_Resp_Dac_Slow;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Resp_Dac_Slow = value;
			}
		}

		/// <summary>
		/// White and Orange for the display LED are declared apart from the other four colours. All
		/// are plain.
		/// </summary>
		internal virtual RadioButton RB_Disp_DC_LED_White
		{
			get
			{
				return _RB_Disp_DC_LED_White;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Disp_DC_LED_White = value;
			}
		}

		internal virtual RadioButton RB_Disp_DC_LED_Orange
		{
			get
			{
				return _RB_Disp_DC_LED_Orange;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Disp_DC_LED_Orange = value;
			}
		}

		/// <summary>
		/// The first of fourteen Lin_In_ and Lin_Out_ text boxes (In and Out 0, 5, 6, 8, 9, 14 and
		/// 15) that share Lin_InOut_TextChanged. TextChanged fires both for typing and for Text
		/// assigned from code, so filling all fourteen boxes from code runs the handler fourteen
		/// times.
		/// </summary>
		internal virtual TextBox Lin_In_5
		{
			get
			{
				return _Lin_In_5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// One method serves all fourteen boxes, so it can tell them apart only through
				// sender.
				System.EventHandler handler = Lin_InOut_TextChanged;
				TextBox textBox = _Lin_In_5;
				if (textBox != null)
				{
					// Unhooks the old box. Without this, a replaced box would keep calling the
					// shared handler whenever its text changed.
					textBox.TextChanged -= handler;
				}
				_Lin_In_5 = value;
				textBox = _Lin_In_5;
				if (textBox != null)
				{
					// Hooks the new box. Any later Text assignment on it, even from code, raises
					// Lin_InOut_TextChanged.
					textBox.TextChanged += handler;
				}
			}
		}

		/// <summary>
		/// The Lin_Lab_ labels (5, 6, 13, 14 and 15) carry no handler; only the In and Out boxes
		/// are wired.
		/// </summary>
		internal virtual Label Lin_Lab_15
		{
			get
			{
				return _Lin_Lab_15;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lin_Lab_15 = value;
			}
		}

		/// <summary>
		/// Lin_In_14 uses the same shared handler and the same unhook, store, hook order as
		/// Lin_In_5.
		/// </summary>
		internal virtual TextBox Lin_In_14
		{
			get
			{
				return _Lin_In_14;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = Lin_InOut_TextChanged;
				TextBox textBox = _Lin_In_14;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_In_14 = value;
				textBox = _Lin_In_14;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual Label Lin_Lab_6
		{
			get
			{
				return _Lin_Lab_6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lin_Lab_6 = value;
			}
		}

		/// <summary>
		/// Lin_Out_9 shares Lin_InOut_TextChanged with the In boxes, so In and Out edits both reach
		/// one method.
		/// </summary>
		internal virtual TextBox Lin_Out_9
		{
			get
			{
				return _Lin_Out_9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = Lin_InOut_TextChanged;
				TextBox textBox = _Lin_Out_9;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_Out_9 = value;
				textBox = _Lin_Out_9;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		/// <summary>
		/// Lin_Out_0 is wired like the others. If the shared handler itself writes Text on another
		/// Lin box, that write raises TextChanged again on that box and re-enters the handler.
		/// </summary>
		internal virtual TextBox Lin_Out_0
		{
			get
			{
				return _Lin_Out_0;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = Lin_InOut_TextChanged;
				TextBox textBox = _Lin_Out_0;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_Out_0 = value;
				textBox = _Lin_Out_0;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		/// <summary>
		/// Lin_Out_6 follows the same wiring. The In and Out boxes with one number are separate
		/// properties with separate subscriptions.
		/// </summary>
		internal virtual TextBox Lin_Out_6
		{
			get
			{
				return _Lin_Out_6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = Lin_InOut_TextChanged;
				TextBox textBox = _Lin_Out_6;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_Out_6 = value;
				textBox = _Lin_Out_6;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		/// <summary>
		/// Lin_Out_5 is wired to the shared handler. Replacing it moves the subscription from the
		/// old box to the new one.
		/// </summary>
		internal virtual TextBox Lin_Out_5
		{
			get
			{
				return _Lin_Out_5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = Lin_InOut_TextChanged;
				TextBox textBox = _Lin_Out_5;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_Out_5 = value;
				textBox = _Lin_Out_5;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual Label Lin_Lab_14
		{
			get
			{
				return _Lin_Lab_14;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lin_Lab_14 = value;
			}
		}

		/// <summary>
		/// Lin_Out_14 uses the same pattern. Assigning null removes its subscription and leaves the
		/// property empty.
		/// </summary>
		internal virtual TextBox Lin_Out_14
		{
			get
			{
				return _Lin_Out_14;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = Lin_InOut_TextChanged;
				TextBox textBox = _Lin_Out_14;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_Out_14 = value;
				textBox = _Lin_Out_14;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		/// <summary>
		/// Lin_In_8 is wired to Lin_InOut_TextChanged in the same detach-then-attach order.
		/// </summary>
		internal virtual TextBox Lin_In_8
		{
			get
			{
				return _Lin_In_8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = Lin_InOut_TextChanged;
				TextBox textBox = _Lin_In_8;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_In_8 = value;
				textBox = _Lin_In_8;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		/// <summary>
		/// Lin_In_9 shares the handler. Two assignments of the same box still leave one
		/// subscription.
		/// </summary>
		internal virtual TextBox Lin_In_9
		{
			get
			{
				return _Lin_In_9;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = Lin_InOut_TextChanged;
				TextBox textBox = _Lin_In_9;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_In_9 = value;
				textBox = _Lin_In_9;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual Label Lin_Lab_13
		{
			get
			{
				return _Lin_Lab_13;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lin_Lab_13 = value;
			}
		}

		/// <summary>
		/// Lin_In_0 is wired like the others in the set.
		/// </summary>
		internal virtual TextBox Lin_In_0
		{
			get
			{
				return _Lin_In_0;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = Lin_InOut_TextChanged;
				TextBox textBox = _Lin_In_0;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_In_0 = value;
				textBox = _Lin_In_0;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		/// <summary>
		/// Lin_In_6 shares the handler. Its old box is unhooked before the field changes.
		/// </summary>
		internal virtual TextBox Lin_In_6
		{
			get
			{
				return _Lin_In_6;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = Lin_InOut_TextChanged;
				TextBox textBox = _Lin_In_6;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_In_6 = value;
				textBox = _Lin_In_6;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		internal virtual Label Lin_Lab_5
		{
			get
			{
				return _Lin_Lab_5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lin_Lab_5 = value;
			}
		}

		/// <summary>
		/// Lin_Out_15 is wired to the shared method.
		/// </summary>
		internal virtual TextBox Lin_Out_15
		{
			get
			{
				return _Lin_Out_15;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = Lin_InOut_TextChanged;
				TextBox textBox = _Lin_Out_15;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_Out_15 = value;
				textBox = _Lin_Out_15;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		/// <summary>
		/// Lin_In_15 is wired to the shared method.
		/// </summary>
		internal virtual TextBox Lin_In_15
		{
			get
			{
				return _Lin_In_15;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = Lin_InOut_TextChanged;
				TextBox textBox = _Lin_In_15;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_In_15 = value;
				textBox = _Lin_In_15;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		/// <summary>
		/// Lin_Out_8 is the last of the fourteen Lin boxes wired to Lin_InOut_TextChanged.
		/// </summary>
		internal virtual TextBox Lin_Out_8
		{
			get
			{
				return _Lin_Out_8;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = Lin_InOut_TextChanged;
				TextBox textBox = _Lin_Out_8;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_Lin_Out_8 = value;
				textBox = _Lin_Out_8;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		/// <summary>
		/// Unlike the six other bars, this one is wired to its own Track_Scale_NoDataPnts_Scroll
		/// rather than AllTrackBars_Scroll, so its scroll handling is kept apart from the shared
		/// method.
		/// </summary>
		internal virtual TrackBar Track_Scale_NoDataPnts
		{
			get
			{
				return _Track_Scale_NoDataPnts;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = Track_Scale_NoDataPnts_Scroll;
				TrackBar trackBar = _Track_Scale_NoDataPnts;
				if (trackBar != null)
				{
					// Detaches the old bar from Track_Scale_NoDataPnts_Scroll before it is
					// replaced.
					trackBar.Scroll -= handler;
				}
				_Track_Scale_NoDataPnts = value;
				trackBar = _Track_Scale_NoDataPnts;
				if (trackBar != null)
				{
					// Attaches the dedicated handler. As with the other bars, it fires on user
					// scrolling, not on Value set from code.
					trackBar.Scroll += handler;
				}
			}
		}

		/// <summary>
		/// Panel2 is a plain panel.
		/// </summary>
		internal virtual Panel Panel2
		{
			get
			{
				return _Panel2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel2 = value;
			}
		}

		/// <summary>
		/// RB_Scale_Lin, RB_Scale_SO and RB_Scale_None have no CheckedChanged wiring, so picking
		/// one runs no code from these properties.
		/// </summary>
		internal virtual RadioButton RB_Scale_Lin
		{
			get
			{
				return _RB_Scale_Lin;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Scale_Lin = value;
			}
		}

		internal virtual RadioButton RB_Scale_SO
		{
			get
			{
				return _RB_Scale_SO;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Scale_SO = value;
			}
		}

		internal virtual RadioButton RB_Scale_None
		{
			get
			{
				return _RB_Scale_None;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Scale_None = value;
			}
		}

		/// <summary>
		/// Panel_Scale_SO with its Offset and Scale text boxes are plain stores.
		/// </summary>
		internal virtual Panel Panel_Scale_SO
		{
			get
			{
				return _Panel_Scale_SO;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Panel_Scale_SO = value;
			}
		}

		internal virtual TextBox TB_Scale_SO_Offset
		{
			get
			{
				return _TB_Scale_SO_Offset;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Scale_SO_Offset = value;
			}
		}

		internal virtual TextBox TB_Scale_SO_Scale
		{
			get
			{
				return _TB_Scale_SO_Scale;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Scale_SO_Scale = value;
			}
		}

		/// <summary>
		/// CB_Disp_BGS_Peak_Bar is plain, like the other BGS check boxes.
		/// </summary>
		internal virtual CheckBox CB_Disp_BGS_Peak_Bar
		{
			get
			{
				return _CB_Disp_BGS_Peak_Bar;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Disp_BGS_Peak_Bar = value;
			}
		}

		/// <summary>
		/// CB_Disp_TestMode is plain. Ticking it runs no handler from here.
		/// </summary>
		internal virtual CheckBox CB_Disp_TestMode
		{
			get
			{
				return _CB_Disp_TestMode;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Disp_TestMode = value;
			}
		}

		internal virtual CheckBox CB_Disp_BGS_BarSwop
		{
			get
			{
				return _CB_Disp_BGS_BarSwop;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Disp_BGS_BarSwop = value;
			}
		}

		internal virtual CheckBox CB_Disp_BGS_Mirror
		{
			get
			{
				return _CB_Disp_BGS_Mirror;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Disp_BGS_Mirror = value;
			}
		}

		/// <summary>
		/// GroupBox10 and the RB_Disp_Cal_ buttons (5, 2, 1 and None) are plain stores.
		/// </summary>
		internal virtual GroupBox GroupBox10
		{
			get
			{
				return _GroupBox10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox10 = value;
			}
		}

		internal virtual RadioButton RB_Disp_Cal_5
		{
			get
			{
				return _RB_Disp_Cal_5;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Disp_Cal_5 = value;
			}
		}

		internal virtual RadioButton RB_Disp_Cal_2
		{
			get
			{
				return _RB_Disp_Cal_2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Disp_Cal_2 = value;
			}
		}

		internal virtual RadioButton RB_Disp_Cal_1
		{
			get
			{
				return _RB_Disp_Cal_1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Disp_Cal_1 = value;
			}
		}

		internal virtual RadioButton RB_Disp_Cal_None
		{
			get
			{
				return _RB_Disp_Cal_None;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Disp_Cal_None = value;
			}
		}

		/// <summary>
		/// The DHCP Enable and Disable radio buttons are plain, unlike RB_Mod_En_Enable and
		/// RB_Mod_En_Disable, which have CheckedChanged handlers.
		/// </summary>
		internal virtual RadioButton RB_Mod_Tcp_DHCP_Enable
		{
			get
			{
				return _RB_Mod_Tcp_DHCP_Enable;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Mod_Tcp_DHCP_Enable = value;
			}
		}

		internal virtual RadioButton RB_Mod_Tcp_DHCP_Disable
		{
			get
			{
				return _RB_Mod_Tcp_DHCP_Disable;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_Mod_Tcp_DHCP_Disable = value;
			}
		}

		/// <summary>
		/// TabPageWarn is stored without Enter or Leave handlers.
		/// </summary>
		internal virtual TabPage TabPageWarn
		{
			get
			{
				return _TabPageWarn;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabPageWarn = value;
			}
		}

		/// <summary>
		/// The Err_Mess section pairs a check box and a label for each of DispMax, DispMin, BarMin,
		/// BarMax, LinMin and LinMax, each set in its own group box. All are plain.
		/// </summary>
		internal virtual GroupBox GroupBox19
		{
			get
			{
				return _GroupBox19;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox19 = value;
			}
		}

		internal virtual Label Lab_Err_Mess_DispMax
		{
			get
			{
				return _Lab_Err_Mess_DispMax;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lab_Err_Mess_DispMax = value;
			}
		}

		internal virtual CheckBox CB_Err_Mess_DispMax
		{
			get
			{
				return _CB_Err_Mess_DispMax;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Err_Mess_DispMax = value;
			}
		}

		internal virtual CheckBox CB_Err_Mess_DispMin
		{
			get
			{
				return _CB_Err_Mess_DispMin;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Err_Mess_DispMin = value;
			}
		}

		internal virtual GroupBox GroupBox21
		{
			get
			{
				return _GroupBox21;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox21 = value;
			}
		}

		internal virtual Label Lab_Err_Mess_DispMin
		{
			get
			{
				return _Lab_Err_Mess_DispMin;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lab_Err_Mess_DispMin = value;
			}
		}

		/// <summary>
		/// CB_Err_Mess_BarMin is plain. Its label and group box are separate properties.
		/// </summary>
		internal virtual CheckBox CB_Err_Mess_BarMin
		{
			get
			{
				return _CB_Err_Mess_BarMin;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Err_Mess_BarMin = value;
			}
		}

		internal virtual GroupBox GroupBox22
		{
			get
			{
				return _GroupBox22;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox22 = value;
			}
		}

		internal virtual Label Lab_Err_Mess_BarMin
		{
			get
			{
				return _Lab_Err_Mess_BarMin;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lab_Err_Mess_BarMin = value;
			}
		}

		internal virtual CheckBox CB_Err_Mess_BarMax
		{
			get
			{
				return _CB_Err_Mess_BarMax;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Err_Mess_BarMax = value;
			}
		}

		internal virtual GroupBox GroupBox23
		{
			get
			{
				return _GroupBox23;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox23 = value;
			}
		}

		internal virtual Label Lab_Err_Mess_BarMax
		{
			get
			{
				return _Lab_Err_Mess_BarMax;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lab_Err_Mess_BarMax = value;
			}
		}

		/// <summary>
		/// CB_Err_Mess_LinMin and CB_Err_Mess_LinMax are plain check boxes.
		/// </summary>
		internal virtual CheckBox CB_Err_Mess_LinMin
		{
			get
			{
				return _CB_Err_Mess_LinMin;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Err_Mess_LinMin = value;
			}
		}

		internal virtual GroupBox GroupBox24
		{
			get
			{
				return _GroupBox24;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox24 = value;
			}
		}

		internal virtual Label Lab_Err_Mess_LinMin
		{
			get
			{
				return _Lab_Err_Mess_LinMin;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lab_Err_Mess_LinMin = value;
			}
		}

		internal virtual CheckBox CB_Err_Mess_LinMax
		{
			get
			{
				return _CB_Err_Mess_LinMax;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Err_Mess_LinMax = value;
			}
		}

		internal virtual GroupBox GroupBox25
		{
			get
			{
				return _GroupBox25;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox25 = value;
			}
		}

		internal virtual Label Lab_Err_Mess_LinMax
		{
			get
			{
				return _Lab_Err_Mess_LinMax;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Lab_Err_Mess_LinMax = value;
			}
		}

		/// <summary>
		/// Keeps Timer1_Tick attached to the current Timer1. Setting the property does not start
		/// the timer; Tick is raised on the UI thread only once the timer is enabled and its
		/// interval elapses.
		/// </summary>
		internal virtual System.Windows.Forms.Timer Timer1
		{
			get
			{
				return _Timer1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Bound to this form, so each tick runs Timer1_Tick on the form that wired it.
				System.EventHandler handler = Timer1_Tick;
				System.Windows.Forms.Timer timer = _Timer1;
				if (timer != null)
				{
					// Removing from the old timer means a replaced timer that is still enabled no
					// longer calls Timer1_Tick.
					timer.Tick -= handler;
				}
				_Timer1 = value;
				timer = _Timer1;
				if (timer != null)
				{
					// Hooks the new timer. If it is already enabled, its next tick reaches the
					// handler straight away.
					timer.Tick += handler;
				}
			}
		}

		/// <summary>
		/// TB_Mod_Tcp_Cur_MB_Status and TB_Mod_Tcp_Cur_MB_Adr are plain text boxes.
		/// </summary>
		internal virtual TextBox TB_Mod_Tcp_Cur_MB_Status
		{
			get
			{
				return _TB_Mod_Tcp_Cur_MB_Status;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_MB_Status = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_MB_Adr
		{
			get
			{
				return _TB_Mod_Tcp_Cur_MB_Adr;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_MB_Adr = value;
			}
		}

		/// <summary>
		/// CB_Disp_Rounding is plain.
		/// </summary>
		internal virtual CheckBox CB_Disp_Rounding
		{
			get
			{
				return _CB_Disp_Rounding;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Disp_Rounding = value;
			}
		}

		internal virtual GroupBox GroupBox14
		{
			get
			{
				return _GroupBox14;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox14 = value;
			}
		}

		/// <summary>
		/// TB_AI_IC_PCTCR is plain, like TB_AI_IC_SCTCR below.
		/// </summary>
		internal virtual TextBox TB_AI_IC_PCTCR
		{
			get
			{
				return _TB_AI_IC_PCTCR;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_AI_IC_PCTCR = value;
			}
		}

		/// <summary>
		/// One of two boxes, with TB_AI_IC_SCR, wired to TB_AI_IC_SR_TextChanged. TB_AI_IC_SR
		/// itself is a plain property without that handler. The shared method learns which box
		/// changed only through sender.
		/// </summary>
		internal virtual TextBox TB_AI_IC_SVR
		{
			get
			{
				return _TB_AI_IC_SVR;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The same delegate value is used for unhooking the old box and hooking the new
				// one.
				System.EventHandler handler = TB_AI_IC_SR_TextChanged;
				TextBox textBox = _TB_AI_IC_SVR;
				if (textBox != null)
				{
					textBox.TextChanged -= handler;
				}
				_TB_AI_IC_SVR = value;
				textBox = _TB_AI_IC_SVR;
				if (textBox != null)
				{
					// After this line the new SVR box raises TB_AI_IC_SR_TextChanged on every Text
					// change, including assignments from code.
					textBox.TextChanged += handler;
				}
			}
		}

		/// <summary>
		/// The second box wired to TB_AI_IC_SR_TextChanged, in the same order as TB_AI_IC_SVR.
		/// </summary>
		internal virtual TextBox TB_AI_IC_SCR
		{
			get
			{
				return _TB_AI_IC_SCR;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = TB_AI_IC_SR_TextChanged;
				TextBox textBox = _TB_AI_IC_SCR;
				if (textBox != null)
				{
					// Unhooks the previous SCR box before the field is replaced.
					textBox.TextChanged -= handler;
				}
				_TB_AI_IC_SCR = value;
				textBox = _TB_AI_IC_SCR;
				if (textBox != null)
				{
					textBox.TextChanged += handler;
				}
			}
		}

		/// <summary>
		/// TB_AI_IC_SCTCR is plain.
		/// </summary>
		internal virtual TextBox TB_AI_IC_SCTCR
		{
			get
			{
				return _TB_AI_IC_SCTCR;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_AI_IC_SCTCR = value;
			}
		}

		/// <summary>
		/// The ApP and Pf radio buttons come as CT and Shunt pairs, all plain.
		/// </summary>
		internal virtual RadioButton RB_AI_IS_AC_ApP_CT
		{
			get
			{
				return _RB_AI_IS_AC_ApP_CT;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_AI_IS_AC_ApP_CT = value;
			}
		}

		internal virtual RadioButton RB_AI_IS_AC_ApP_Shunt
		{
			get
			{
				return _RB_AI_IS_AC_ApP_Shunt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_AI_IS_AC_ApP_Shunt = value;
			}
		}

		internal virtual RadioButton RB_AI_IS_AC_Pf_CT
		{
			get
			{
				return _RB_AI_IS_AC_Pf_CT;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_AI_IS_AC_Pf_CT = value;
			}
		}

		internal virtual RadioButton RB_AI_IS_AC_Pf_Shunt
		{
			get
			{
				return _RB_AI_IS_AC_Pf_Shunt;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_RB_AI_IS_AC_Pf_Shunt = value;
			}
		}

		/// <summary>
		/// GroupBox17, TabPageCal and GroupBox31 are plain containers.
		/// </summary>
		internal virtual GroupBox GroupBox17
		{
			get
			{
				return _GroupBox17;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox17 = value;
			}
		}

		internal virtual TabPage TabPageCal
		{
			get
			{
				return _TabPageCal;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabPageCal = value;
			}
		}

		internal virtual GroupBox GroupBox31
		{
			get
			{
				return _GroupBox31;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox31 = value;
			}
		}

		/// <summary>
		/// TB_Cal_LC_AS3S, WSS, WAS and AS3O are plain text boxes.
		/// </summary>
		internal virtual TextBox TB_Cal_LC_AS3S
		{
			get
			{
				return _TB_Cal_LC_AS3S;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_LC_AS3S = value;
			}
		}

		internal virtual TextBox TB_Cal_LC_WSS
		{
			get
			{
				return _TB_Cal_LC_WSS;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_LC_WSS = value;
			}
		}

		internal virtual TextBox TB_Cal_LC_WAS
		{
			get
			{
				return _TB_Cal_LC_WAS;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_LC_WAS = value;
			}
		}

		internal virtual TextBox TB_Cal_LC_AS3O
		{
			get
			{
				return _TB_Cal_LC_AS3O;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_LC_AS3O = value;
			}
		}

		/// <summary>
		/// The VD01 and AC2 boxes come as S and O pairs, all plain stores.
		/// </summary>
		internal virtual TextBox TB_Cal_LC_VD01S
		{
			get
			{
				return _TB_Cal_LC_VD01S;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_LC_VD01S = value;
			}
		}

		internal virtual TextBox TB_Cal_LC_AC2O
		{
			get
			{
				return _TB_Cal_LC_AC2O;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_LC_AC2O = value;
			}
		}

		internal virtual TextBox TB_Cal_LC_AC2S
		{
			get
			{
				return _TB_Cal_LC_AC2S;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_LC_AC2S = value;
			}
		}

		internal virtual TextBox TB_Cal_LC_VD01O
		{
			get
			{
				return _TB_Cal_LC_VD01O;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_LC_VD01O = value;
			}
		}

		/// <summary>
		/// TB_Cal_M_DACS is plain and matches TB_Cal_M_DACO by name.
		/// </summary>
		internal virtual TextBox TB_Cal_M_DACS
		{
			get
			{
				return _TB_Cal_M_DACS;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_M_DACS = value;
			}
		}

		/// <summary>
		/// Keeps CtrlB_Cal_WriteCal_Click attached to the current button. Each of the four
		/// CtrlB_Cal_ buttons has its own Click handler, and none is shared.
		/// </summary>
		internal virtual Button CtrlB_Cal_WriteCal
		{
			get
			{
				return _CtrlB_Cal_WriteCal;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = CtrlB_Cal_WriteCal_Click;
				Button button = _CtrlB_Cal_WriteCal;
				if (button != null)
				{
					// Unhooks the old button so that it stops invoking the handler once replaced.
					button.Click -= handler;
				}
				_CtrlB_Cal_WriteCal = value;
				button = _CtrlB_Cal_WriteCal;
				if (button != null)
				{
					// Hooks the new button. Click is raised by a user press or by PerformClick.
					button.Click += handler;
				}
			}
		}

		/// <summary>
		/// Wired to CtrlB_Cal_ReadCal_Click in the same unhook, store, hook order.
		/// </summary>
		internal virtual Button CtrlB_Cal_ReadCal
		{
			get
			{
				return _CtrlB_Cal_ReadCal;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = CtrlB_Cal_ReadCal_Click;
				Button button = _CtrlB_Cal_ReadCal;
				if (button != null)
				{
					// Detaching first keeps repeated assignments of the same button to one call
					// per click.
					button.Click -= handler;
				}
				_CtrlB_Cal_ReadCal = value;
				button = _CtrlB_Cal_ReadCal;
				if (button != null)
				{
					button.Click += handler;
				}
			}
		}

		/// <summary>
		/// TB_Cal_M_SN is a plain text box.
		/// </summary>
		internal virtual TextBox TB_Cal_M_SN
		{
			get
			{
				return _TB_Cal_M_SN;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_M_SN = value;
			}
		}

		/// <summary>
		/// Wired to CtrlB_Cal_Ram2Rom_Click.
		/// </summary>
		internal virtual Button CtrlB_Cal_Ram2Rom
		{
			get
			{
				return _CtrlB_Cal_Ram2Rom;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = CtrlB_Cal_Ram2Rom_Click;
				Button button = _CtrlB_Cal_Ram2Rom;
				if (button != null)
				{
					button.Click -= handler;
				}
				_CtrlB_Cal_Ram2Rom = value;
				button = _CtrlB_Cal_Ram2Rom;
				if (button != null)
				{
					// The new Ram2Rom button is subscribed. A null value leaves it unwired.
					button.Click += handler;
				}
			}
		}

		/// <summary>
		/// Wired to CtrlB_Cal_Rom2Ram_Click.
		/// </summary>
		internal virtual Button CtrlB_Cal_Rom2Ram
		{
			get
			{
				return _CtrlB_Cal_Rom2Ram;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = CtrlB_Cal_Rom2Ram_Click;
				Button button = _CtrlB_Cal_Rom2Ram;
				if (button != null)
				{
					// Removes the handler from the previous Rom2Ram button.
					button.Click -= handler;
				}
				_CtrlB_Cal_Rom2Ram = value;
				button = _CtrlB_Cal_Rom2Ram;
				if (button != null)
				{
					button.Click += handler;
				}
			}
		}

		/// <summary>
		/// TB_AI_IC_SR is a plain property. The handler named after it is hooked on TB_AI_IC_SVR
		/// and TB_AI_IC_SCR instead.
		/// </summary>
		internal virtual TextBox TB_AI_IC_SR
		{
			get
			{
				return _TB_AI_IC_SR;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_AI_IC_SR = value;
			}
		}

		/// <summary>
		/// Unlike TabPageModbusTcp, this page's setter wires no Enter or Leave handler.
		/// </summary>
		internal virtual TabPage TabPageModbusRTU
		{
			get
			{
				return _TabPageModbusRTU;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TabPageModbusRTU = value;
			}
		}

		/// <summary>
		/// GB_Mod_Tcp_Cur and GroupBox26 to GroupBox29 are plain containers.
		/// </summary>
		internal virtual GroupBox GB_Mod_Tcp_Cur
		{
			get
			{
				return _GB_Mod_Tcp_Cur;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GB_Mod_Tcp_Cur = value;
			}
		}

		internal virtual GroupBox GroupBox26
		{
			get
			{
				return _GroupBox26;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox26 = value;
			}
		}

		internal virtual GroupBox GroupBox29
		{
			get
			{
				return _GroupBox29;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox29 = value;
			}
		}

		/// <summary>
		/// A ListBox with no SelectedIndexChanged wiring. The chosen parity must be read from
		/// SelectedIndex or SelectedItem.
		/// </summary>
		internal virtual ListBox LB_Mod_Rtu_Parity
		{
			get
			{
				return _LB_Mod_Rtu_Parity;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LB_Mod_Rtu_Parity = value;
			}
		}

		internal virtual GroupBox GroupBox28
		{
			get
			{
				return _GroupBox28;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox28 = value;
			}
		}

		/// <summary>
		/// The baud-rate ListBox likewise has no selection handler.
		/// </summary>
		internal virtual ListBox LB_Mod_Rtu_BaudRate
		{
			get
			{
				return _LB_Mod_Rtu_BaudRate;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_LB_Mod_Rtu_BaudRate = value;
			}
		}

		internal virtual GroupBox GroupBox27
		{
			get
			{
				return _GroupBox27;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_GroupBox27 = value;
			}
		}

		/// <summary>
		/// TB_Mod_Rtu_SlaveID is a plain text box; its Text is not parsed here.
		/// </summary>
		internal virtual TextBox TB_Mod_Rtu_SlaveID
		{
			get
			{
				return _TB_Mod_Rtu_SlaveID;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Rtu_SlaveID = value;
			}
		}

		/// <summary>
		/// The Static MB timeout and address boxes are plain.
		/// </summary>
		internal virtual TextBox TB_Mod_Tcp_Static_MB_Timeout
		{
			get
			{
				return _TB_Mod_Tcp_Static_MB_Timeout;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_MB_Timeout = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Static_MB_Adr
		{
			get
			{
				return _TB_Mod_Tcp_Static_MB_Adr;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_MB_Adr = value;
			}
		}

		/// <summary>
		/// TB_Mod_Tcp_Static_IF and TB_Mod_Tcp_Static_Host are plain text boxes.
		/// </summary>
		internal virtual TextBox TB_Mod_Tcp_Static_IF
		{
			get
			{
				return _TB_Mod_Tcp_Static_IF;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_IF = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Static_Host
		{
			get
			{
				return _TB_Mod_Tcp_Static_Host;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_Host = value;
			}
		}

		/// <summary>
		/// The Static DNS2 boxes (_1 to _4) and DNS1 boxes are plain.
		/// </summary>
		internal virtual TextBox TB_Mod_Tcp_Static_DNS2_1
		{
			get
			{
				return _TB_Mod_Tcp_Static_DNS2_1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_DNS2_1 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Static_DNS2_2
		{
			get
			{
				return _TB_Mod_Tcp_Static_DNS2_2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_DNS2_2 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Static_DNS2_3
		{
			get
			{
				return _TB_Mod_Tcp_Static_DNS2_3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_DNS2_3 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Static_DNS2_4
		{
			get
			{
				return _TB_Mod_Tcp_Static_DNS2_4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_DNS2_4 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Static_DNS1_1
		{
			get
			{
				return _TB_Mod_Tcp_Static_DNS1_1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_DNS1_1 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Static_DNS1_2
		{
			get
			{
				return _TB_Mod_Tcp_Static_DNS1_2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_DNS1_2 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Static_DNS1_3
		{
			get
			{
				return _TB_Mod_Tcp_Static_DNS1_3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_DNS1_3 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Static_DNS1_4
		{
			get
			{
				return _TB_Mod_Tcp_Static_DNS1_4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_DNS1_4 = value;
			}
		}

		/// <summary>
		/// Of the four Static gateway boxes, only GW_1 has a handler,
		/// TB_Mod_Tcp_Static_GW_1_TextChanged. Edits to GW_2 to GW_4 raise nothing from these
		/// properties.
		/// </summary>
		internal virtual TextBox TB_Mod_Tcp_Static_GW_1
		{
			get
			{
				return _TB_Mod_Tcp_Static_GW_1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// The handler belongs to this box alone and is not shared with any other property
				// here.
				System.EventHandler handler = TB_Mod_Tcp_Static_GW_1_TextChanged;
				TextBox textBox = _TB_Mod_Tcp_Static_GW_1;
				if (textBox != null)
				{
					// Unhooks the previous GW_1 box before the field changes.
					textBox.TextChanged -= handler;
				}
				_TB_Mod_Tcp_Static_GW_1 = value;
				textBox = _TB_Mod_Tcp_Static_GW_1;
				if (textBox != null)
				{
					// Hooks the new GW_1 box. Text assigned from code raises the handler as well
					// as typing does.
					textBox.TextChanged += handler;
				}
			}
		}

		/// <summary>
		/// GW_2 is plain, unlike GW_1.
		/// </summary>
		internal virtual TextBox TB_Mod_Tcp_Static_GW_2
		{
			get
			{
				return _TB_Mod_Tcp_Static_GW_2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_GW_2 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Static_GW_3
		{
			get
			{
				return _TB_Mod_Tcp_Static_GW_3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_GW_3 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Static_GW_4
		{
			get
			{
				return _TB_Mod_Tcp_Static_GW_4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_GW_4 = value;
			}
		}

		/// <summary>
		/// The Static subnet boxes _1 to _4 are plain.
		/// </summary>
		internal virtual TextBox TB_Mod_Tcp_Static_SM_1
		{
			get
			{
				return _TB_Mod_Tcp_Static_SM_1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_SM_1 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Static_SM_2
		{
			get
			{
				return _TB_Mod_Tcp_Static_SM_2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_SM_2 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Static_SM_3
		{
			get
			{
				return _TB_Mod_Tcp_Static_SM_3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_SM_3 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Static_SM_4
		{
			get
			{
				return _TB_Mod_Tcp_Static_SM_4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Static_SM_4 = value;
			}
		}

		/// <summary>
		/// TB_Mod_Tcp_Cur_IF is plain.
		/// </summary>
		internal virtual TextBox TB_Mod_Tcp_Cur_IF
		{
			get
			{
				return _TB_Mod_Tcp_Cur_IF;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_IF = value;
			}
		}

		/// <summary>
		/// The Cur DNS2, Host, DNS1, GW and SM boxes are declared from _4 down to _1. All are
		/// plain, so the order has no effect.
		/// </summary>
		internal virtual TextBox TB_Mod_Tcp_Cur_DNS2_4
		{
			get
			{
				return _TB_Mod_Tcp_Cur_DNS2_4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_DNS2_4 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_DNS2_3
		{
			get
			{
				return _TB_Mod_Tcp_Cur_DNS2_3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_DNS2_3 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_DNS2_2
		{
			get
			{
				return _TB_Mod_Tcp_Cur_DNS2_2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_DNS2_2 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_DNS2_1
		{
			get
			{
				return _TB_Mod_Tcp_Cur_DNS2_1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_DNS2_1 = value;
			}
		}

		/// <summary>
		/// TB_Mod_Tcp_Cur_Host is plain.
		/// </summary>
		internal virtual TextBox TB_Mod_Tcp_Cur_Host
		{
			get
			{
				return _TB_Mod_Tcp_Cur_Host;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_Host = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_DNS1_4
		{
			get
			{
				return _TB_Mod_Tcp_Cur_DNS1_4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_DNS1_4 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_DNS1_3
		{
			get
			{
				return _TB_Mod_Tcp_Cur_DNS1_3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_DNS1_3 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_DNS1_2
		{
			get
			{
				return _TB_Mod_Tcp_Cur_DNS1_2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_DNS1_2 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_DNS1_1
		{
			get
			{
				return _TB_Mod_Tcp_Cur_DNS1_1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_DNS1_1 = value;
			}
		}

		/// <summary>
		/// The Cur gateway boxes have no handler, unlike Static GW_1.
		/// </summary>
		internal virtual TextBox TB_Mod_Tcp_Cur_GW_4
		{
			get
			{
				return _TB_Mod_Tcp_Cur_GW_4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_GW_4 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_GW_3
		{
			get
			{
				return _TB_Mod_Tcp_Cur_GW_3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_GW_3 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_GW_2
		{
			get
			{
				return _TB_Mod_Tcp_Cur_GW_2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_GW_2 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_GW_1
		{
			get
			{
				return _TB_Mod_Tcp_Cur_GW_1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_GW_1 = value;
			}
		}

		/// <summary>
		/// The Cur subnet boxes _4 to _1 are plain.
		/// </summary>
		internal virtual TextBox TB_Mod_Tcp_Cur_SM_4
		{
			get
			{
				return _TB_Mod_Tcp_Cur_SM_4;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_SM_4 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_SM_3
		{
			get
			{
				return _TB_Mod_Tcp_Cur_SM_3;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_SM_3 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_SM_2
		{
			get
			{
				return _TB_Mod_Tcp_Cur_SM_2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_SM_2 = value;
			}
		}

		internal virtual TextBox TB_Mod_Tcp_Cur_SM_1
		{
			get
			{
				return _TB_Mod_Tcp_Cur_SM_1;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_SM_1 = value;
			}
		}

		/// <summary>
		/// The second tab page with handlers: Enter runs TabPageFW_Enter and Leave runs
		/// TabPageFW_Leave, unhooked and hooked as a pair.
		/// </summary>
		internal virtual TabPage TabPageFW
		{
			get
			{
				return _TabPageFW;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Both delegates are built up front, so removal and attachment use the same pair.
				System.EventHandler enterHandler = TabPageFW_Enter;
				System.EventHandler leaveHandler = TabPageFW_Leave;
				TabPage tabPage = _TabPageFW;
				if (tabPage != null)
				{
					// Removes both handlers from the old page before the field moves on.
					tabPage.Enter -= enterHandler;
					tabPage.Leave -= leaveHandler;
				}
				_TabPageFW = value;
				tabPage = _TabPageFW;
				if (tabPage != null)
				{
					// Hooks Enter and Leave on the new page. With a null value neither is
					// attached.
					tabPage.Enter += enterHandler;
					tabPage.Leave += leaveHandler;
				}
			}
		}

		/// <summary>
		/// Keeps Timer2_Tick attached to the current Timer2, separate from Timer1 and its
		/// Timer1_Tick.
		/// </summary>
		internal virtual System.Windows.Forms.Timer Timer2
		{
			get
			{
				return _Timer2;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				System.EventHandler handler = Timer2_Tick;
				System.Windows.Forms.Timer timer = _Timer2;
				if (timer != null)
				{
					// Unhooks the old Timer2, so an enabled timer that has been replaced stops
					// reaching Timer2_Tick.
					timer.Tick -= handler;
				}
				_Timer2 = value;
				timer = _Timer2;
				if (timer != null)
				{
					// Hooks the new Timer2. Assigning it does not change its Enabled state.
					timer.Tick += handler;
				}
			}
		}

		/// <summary>
		/// TB_Mod_FW_Bootloader_Status is a plain text box.
		/// </summary>
		internal virtual TextBox TB_Mod_FW_Bootloader_Status
		{
			get
			{
				return _TB_Mod_FW_Bootloader_Status;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_FW_Bootloader_Status = value;
			}
		}

		/// <summary>
		/// CB_Mod_FW_Bootloader has no CheckedChanged wiring.
		/// </summary>
		internal virtual CheckBox CB_Mod_FW_Bootloader
		{
			get
			{
				return _CB_Mod_FW_Bootloader;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_CB_Mod_FW_Bootloader = value;
			}
		}

		/// <summary>
		/// TB_Cal_AC_MMode has a single property with no N or L variant, and no handler.
		/// </summary>
		internal virtual TextBox TB_Cal_AC_MMode
		{
			get
			{
				return _TB_Cal_AC_MMode;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Cal_AC_MMode = value;
			}
		}

		/// <summary>
		/// TB_Mod_Tcp_Cur_FW is plain, like the other Cur boxes.
		/// </summary>
		internal virtual TextBox TB_Mod_Tcp_Cur_FW
		{
			get
			{
				return _TB_Mod_Tcp_Cur_FW;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_TB_Mod_Tcp_Cur_FW = value;
			}
		}
	}

}
