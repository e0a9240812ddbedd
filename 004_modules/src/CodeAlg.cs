/*
 * Sets up and drives a small two-window desktop UI at startup. The static constructor creates the
 * wrapper objects: one window with three labels, a single-line text box, a button and a rich text
 * box, plus a second form that holds a set of named helper objects. Assigning them through the
 * property setters attaches the event handlers. Initial gives each wrapper a late-bound backing
 * object, registers it with its owning form, applies its properties, adds and loads the controls
 * and raises their Created events, keeping a progress form on screen the whole time. Once setup
 * ends, the window's Created handler loads the file in Associationpassedfile into the rich text
 * box, and the button stores the text box content as the extension list and confirms with a
 * message. The closing and disposal handlers decide whether a form only hides or the whole
 * application exits.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Drawing;
using System.Runtime.CompilerServices;

using MyEvents;
using static peremens;
using static peremens2;
using Window9;



namespace modules
{
	/// <summary>
	/// All state here is static, so the process has exactly one set of these controls. The handlers
	/// below work on the static properties and never read sender, so they always act on whichever
	/// instance each property holds at the time.
	/// </summary>
	internal static class CodeAlg
	{
		
		/// <summary>
		/// Backing field for the main window. It is read through Window10Window10, whose setter
		/// moves the FormClosing, Disposed and Created subscriptions whenever the field changes.
		/// </summary>
		private static runF _Window10Window10;
		
		/// <summary>
		/// Backing field for the title label. Its property setter attaches no handlers, and the
		/// same holds for the other two label fields.
		/// </summary>
		private static runLb _Window10Label10;
		
		private static runLb _Window10Label20;
		
		/// <summary>
		/// Backing field for the text box. Its setter keeps Window10Text10_KeyPressNado subscribed
		/// to KeyPress, so every typed character goes through TextBoxAllow.
		/// </summary>
		private static runT _Window10Text10;
		
		private static runLb _Window10Label30;
		
		/// <summary>
		/// Backing field for the button. Its setter keeps Window10Button10_Click subscribed to
		/// Click.
		/// </summary>
		private static runB _Window10Button10;
		
		/// <summary>
		/// Backing field for the rich text box. Its setter keeps the LinkClicked handler
		/// subscribed.
		/// </summary>
		private static runRT _Window10Rich_document10;
		
		/// <summary>
		/// Backing field for the second form, which owns the helper objects. Its setter wires
		/// FormClosing and Disposed but not Created.
		/// </summary>
		private static runF __Useful_objects0_Useful_objects0;
		
		/// <summary>
		/// The PoleznieObj fields hold the helper objects. They get no event wiring, and each is
		/// built with a name that Initial later repeats as its Props.Name and passes to its
		/// Poleznie backing object.
		/// </summary>
		private static PoleznieObj __Useful_objects0_Screen0;
		
		private static PoleznieObj __Useful_objects0_Files_and_paths0;
		
		private static PoleznieObj __Useful_objects0_Interrupts0;
		
		private static PoleznieObj __Useful_objects0_System0;
		
		private static PoleznieObj __Useful_objects0_Registry0;
		
		private static PoleznieObj __Useful_objects0_Call_event0;
		
		private static PoleznieObj __Useful_objects0_Text0;
		
		private static PoleznieObj __Useful_objects0_Show_messange0;
		
		private static PoleznieObj __Useful_objects0_Date0;
		
		private static PoleznieObj __Useful_objects0_Advanced_tools0;
		
		/// <summary>
		/// Runs once, before any static member of the class is first used. Each value goes through
		/// its property rather than its field, so the setters attach their handlers at that moment.
		/// MyObj is left unset on every wrapper until Initial fills it in.
		/// </summary>
		static CodeAlg()
		{
			// The window is created first, but order does not matter for wiring here, because each
			// setter only touches its own instance.
			Window10Window10 = new runF();
			Window10Label10 = new runLb();
			Window10Label20 = new runLb();
			Window10Text10 = new runT();
			Window10Label30 = new runLb();
			Window10Button10 = new runB();
			Window10Rich_document10 = new runRT();
			// The second form uses the same wrapper type as the main window, so both get
			// FormClosing and Disposed handlers from their setters.
			_Useful_objects0_Useful_objects0 = new runF();
			// These names match, character for character, the Props.Name values set near the end
			// of Initial and the Poleznie constructor arguments. The handlers look up objects by
			// the same text, for example "_Useful objects._Files and paths".
			_Useful_objects0_Screen0 = new PoleznieObj("_Screen");
			_Useful_objects0_Files_and_paths0 = new PoleznieObj("_Files and paths");
			_Useful_objects0_Interrupts0 = new PoleznieObj("_Interrupts");
			_Useful_objects0_System0 = new PoleznieObj("_System");
			_Useful_objects0_Registry0 = new PoleznieObj("_Registry");
			_Useful_objects0_Call_event0 = new PoleznieObj("_Call event");
			_Useful_objects0_Text0 = new PoleznieObj("_Text");
			_Useful_objects0_Show_messange0 = new PoleznieObj("_Show messange");
			_Useful_objects0_Date0 = new PoleznieObj("_Date");
			_Useful_objects0_Advanced_tools0 = new PoleznieObj("_Advanced tools");
		}
		
		/// <summary>
		/// Public access to the main window. Reads are not synchronized; only the setter takes the
		/// lock.
		/// </summary>
		public static runF Window10Window10
		{
			get
			{
				return _Window10Window10;
			}
			// On a static accessor, MethodImplOptions.Synchronized locks on the CodeAlg type
			// object. Every synchronized setter in this class therefore shares one lock, and
			// concurrent assignments to any of these properties run one at a time.
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Unsubscribing from the outgoing window first keeps a replaced form from calling
				// these handlers later. A null old value skips this step.
				if (_Window10Window10 != null)
				{
					_Window10Window10.FormClosing -= Window10Window10_FormClosingNado;
					_Window10Window10.Disposed -= Window10Window10_DisposedEnd;
					
					_Window10Window10.Created -= Window10Window10_Created;
				}
				// The new value is stored before the subscription step. This way the handlers,
				// which read the property, see the same instance that raised the event.
				_Window10Window10 = value;
				// A null value leaves the property with no subscriptions. Assigning the same
				// window twice runs -= and then +=, so each handler stays subscribed exactly once
				// rather than twice.
				if (_Window10Window10 != null)
				{
					_Window10Window10.FormClosing += Window10Window10_FormClosingNado;
					_Window10Window10.Disposed += Window10Window10_DisposedEnd;
					
					_Window10Window10.Created += Window10Window10_Created;
				}
			}
		}
		
		/// <summary>
		/// Plain accessor: labels raise nothing this class handles, so the setter only stores the
		/// value.
		/// </summary>
		public static runLb Window10Label10
		{
			get
			{
				return _Window10Label10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Window10Label10 = value;
			}
		}
		
		public static runLb Window10Label20
		{
			get
			{
				return _Window10Label20;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Window10Label20 = value;
			}
		}
		
		/// <summary>
		/// The text box property moves the KeyPress subscription on each assignment, in the same
		/// detach-then-attach order as the window setter.
		/// </summary>
		public static runT Window10Text10
		{
			get
			{
				return _Window10Text10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Detaching from the previous text box stops it from reaching TextBoxAllow after
				// it has been replaced.
				if (_Window10Text10 != null)
				{
					_Window10Text10.KeyPress -= Window10Text10_KeyPressNado;
				}
				_Window10Text10 = value;
				if (_Window10Text10 != null)
				{
					_Window10Text10.KeyPress += Window10Text10_KeyPressNado;
				}
			}
		}
		
		public static runLb Window10Label30
		{
			get
			{
				return _Window10Label30;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				_Window10Label30 = value;
			}
		}
		
		/// <summary>
		/// The button property keeps exactly one Click subscription on the current button.
		/// </summary>
		public static runB Window10Button10
		{
			get
			{
				return _Window10Button10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Without this detach, a replaced button would still run the association code when
				// clicked.
				if (_Window10Button10 != null)
				{
					_Window10Button10.Click -= Window10Button10_Click;
				}
				_Window10Button10 = value;
				if (_Window10Button10 != null)
				{
					_Window10Button10.Click += Window10Button10_Click;
				}
			}
		}
		
		/// <summary>
		/// The rich text box property keeps LinkClicked routed to
		/// Window10Rich_document10_LinkClickedNado.
		/// </summary>
		public static runRT Window10Rich_document10
		{
			get
			{
				return _Window10Rich_document10;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				if (_Window10Rich_document10 != null)
				{
					_Window10Rich_document10.LinkClicked -= Window10Rich_document10_LinkClickedNado;
				}
				_Window10Rich_document10 = value;
				if (_Window10Rich_document10 != null)
				{
					_Window10Rich_document10.LinkClicked += Window10Rich_document10_LinkClickedNado;
				}
			}
		}
		
		/// <summary>
		/// The second form is wired like the main window, but it has no Created handler. Its
		/// creation never runs the file-opening logic.
		/// </summary>
		public static runF _Useful_objects0_Useful_objects0
		{
			get
			{
				return __Useful_objects0_Useful_objects0;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				// Same detach-then-attach sequence as the main window, limited to the FormClosing
				// and Disposed handlers.
				if (__Useful_objects0_Useful_objects0 != null)
				{
					__Useful_objects0_Useful_objects0.FormClosing -= _Useful_objects0_Useful_objects0_FormClosingNado;
					__Useful_objects0_Useful_objects0.Disposed -= _Useful_objects0_Useful_objects0_DisposedEnd;
				}
				__Useful_objects0_Useful_objects0 = value;
				if (__Useful_objects0_Useful_objects0 != null)
				{
					__Useful_objects0_Useful_objects0.FormClosing += _Useful_objects0_Useful_objects0_FormClosingNado;
					__Useful_objects0_Useful_objects0.Disposed += _Useful_objects0_Useful_objects0_DisposedEnd;
				}
			}
		}
		
		/// <summary>
		/// Helper-object accessors store the value only; none of them attach handlers.
		/// </summary>
		public static PoleznieObj _Useful_objects0_Screen0
		{
			get
			{
				return __Useful_objects0_Screen0;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Useful_objects0_Screen0 = value;
			}
		}
		
		/// <summary>
		/// Plain accessor for the helper that both the Created handler calls reach by unique name,
		/// for Getextension and Openfile.
		/// </summary>
		public static PoleznieObj _Useful_objects0_Files_and_paths0
		{
			get
			{
				return __Useful_objects0_Files_and_paths0;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Useful_objects0_Files_and_paths0 = value;
			}
		}
		
		public static PoleznieObj _Useful_objects0_Interrupts0
		{
			get
			{
				return __Useful_objects0_Interrupts0;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Useful_objects0_Interrupts0 = value;
			}
		}
		
		public static PoleznieObj _Useful_objects0_System0
		{
			get
			{
				return __Useful_objects0_System0;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Useful_objects0_System0 = value;
			}
		}
		
		public static PoleznieObj _Useful_objects0_Registry0
		{
			get
			{
				return __Useful_objects0_Registry0;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Useful_objects0_Registry0 = value;
			}
		}
		
		public static PoleznieObj _Useful_objects0_Call_event0
		{
			get
			{
				return __Useful_objects0_Call_event0;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Useful_objects0_Call_event0 = value;
			}
		}
		
		public static PoleznieObj _Useful_objects0_Text0
		{
			get
			{
				return __Useful_objects0_Text0;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Useful_objects0_Text0 = value;
			}
		}
		
		/// <summary>
		/// Plain accessor for the helper whose Props.Showmessage the Click handler calls.
		/// </summary>
		public static PoleznieObj _Useful_objects0_Show_messange0
		{
			get
			{
				return __Useful_objects0_Show_messange0;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Useful_objects0_Show_messange0 = value;
			}
		}
		
		public static PoleznieObj _Useful_objects0_Date0
		{
			get
			{
				return __Useful_objects0_Date0;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Useful_objects0_Date0 = value;
			}
		}
		
		public static PoleznieObj _Useful_objects0_Advanced_tools0
		{
			get
			{
				return __Useful_objects0_Advanced_tools0;
			}
			[MethodImpl(MethodImplOptions.Synchronized)]
			set
			{
				__Useful_objects0_Advanced_tools0 = value;
			}
		}
		
		/// <summary>
		/// Builds the whole UI. Preconditions: ProgressForm and proj must be usable, and the static
		/// constructor must already have run, which any access to this class guarantees. The steps
		/// are ordered: backing objects, then controls added to the window, then properties, then
		/// Load, then GetAllObjects, and only after the flag is cleared, the Created events. The
		/// progress bar goes from 0 up to 97 along the way.
		/// </summary>
		public static void
		Initial()
		{
			// While this flag is true, the Created and Click handlers return at once. Events
			// raised during setup therefore do no work.
			RunProj.isINITIALIZATED = true;
			// iPath is a plain concatenation with no separator added. If pPath is "X\", iPath
			// becomes "X\Pictures".
			RunProj.iPathShort = "Pictures";
			RunProj.iPath = RunProj.pPath + RunProj.iPathShort;
			
			ProgressForm.Label1.Text = "Load...";
			
			// DoEvents lets the progress window paint before the long setup below holds the UI
			// thread.
			ProgressForm.Show();
			System.Windows.Forms.Application.DoEvents();
			
			ProgressForm.ProgressBarValue = 1;
			ProgressForm.ProgressBar1.Value = 0;
			
			
			
			// Each wrapper gets a new backing object. Here the main window gets a Forms instance,
			// and the Label, TextBoks, Button and RichText instances below follow the same
			// pattern.
			Window10Window10.MyObj = new Forms(true, false, true, false);
			// The three late-bound sets give the backing object the project, its wrapper, and the
			// wrapper's variable name as text. They go through late binding because MyObj is typed
			// loosely.
			NewLateBinding.LateSet(Window10Window10.MyObj, null, "proj", new object[] { proj }, null, null);
			NewLateBinding.LateSet(Window10Window10.MyObj, null, "obj", new object[] { Window10Window10 }, null, null);
			NewLateBinding.LateSet(Window10Window10.MyObj, null, "VBname", new object[] { "Window10Window10" }, null, null);
			// On the object returned by MyObj.MyObj, MyForm is set to the window's own backing
			// object. Every control below points its MyForm at the same object, which ties it to
			// this window.
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Window10.MyObj, null, "MyObj", new object[] {  }, null, null, null), null, "MyForm", new object[] { Window10Window10.MyObj }, null, null, false, true);
			// ReDims runs on RunProj.f, then the window's backing object is stored in whatever
			// slot is last once it returns. The second form does the same further down.
			ReDims(ref RunProj.f, 0, 0);
			RunProj.f[RunProj.f.Length - 1] = (Forms)Window10Window10.MyObj;
			// Reads the MyObjs array of the form reached through MyForm into a local, so it can be
			// passed by ref.
			var forJoined = NewLateBinding.LateGet(NewLateBinding.LateGet(Window10Window10.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null);
			// ReDimsO takes the local by ref and may rebind it. Writing the local back into MyObjs
			// next is what makes any change visible on the form.
			ReDimsO(ref forJoined, 0, 0);
			
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Window10.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { forJoined }, null, null, true, true);
			// Stores the object at index Length - 1 of MyObjs, using late-bound subtraction. If
			// MyObjs has 3 entries after ReDimsO, the object goes to index 2.
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Window10.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(Window10Window10.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null), null, "Length", new object[] {  }, null, null, null), 1), Window10Window10.MyObj }, null, null, false, true);
			
			// The title label repeats the registration steps. Because its MyForm is the window's
			// backing object, it is added to the window's MyObjs, not to its own.
			Window10Label10.MyObj = new Label(true, true, false);
			NewLateBinding.LateSet(Window10Label10.MyObj, null, "proj", new object[] { proj }, null, null);
			NewLateBinding.LateSet(Window10Label10.MyObj, null, "obj", new object[] { Window10Label10 }, null, null);
			NewLateBinding.LateSet(Window10Label10.MyObj, null, "VBname", new object[] { "Window10Label10" }, null, null);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Label10.MyObj, null, "MyObj", new object[] {  }, null, null, null), null, "MyForm", new object[] { Window10Window10.MyObj }, null, null, false, true);
			forJoined = NewLateBinding.LateGet(NewLateBinding.LateGet(Window10Label10.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null);
			ReDimsO(ref forJoined, 0, 0);
			
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Label10.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { forJoined }, null, null, true, true);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Label10.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(Window10Label10.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null), null, "Length", new object[] {  }, null, null, null), 1), Window10Label10.MyObj }, null, null, false, true);
			
			// The second label is registered the same way, landing in the last slot of the
			// window's MyObjs at that point.
			Window10Label20.MyObj = new Label(true, true, false);
			NewLateBinding.LateSet(Window10Label20.MyObj, null, "proj", new object[] { proj }, null, null);
			NewLateBinding.LateSet(Window10Label20.MyObj, null, "obj", new object[] { Window10Label20 }, null, null);
			NewLateBinding.LateSet(Window10Label20.MyObj, null, "VBname", new object[] { "Window10Label20" }, null, null);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Label20.MyObj, null, "MyObj", new object[] {  }, null, null, null), null, "MyForm", new object[] { Window10Window10.MyObj }, null, null, false, true);
			forJoined = NewLateBinding.LateGet(NewLateBinding.LateGet(Window10Label20.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null);
			ReDimsO(ref forJoined, 0, 0);
			
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Label20.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { forJoined }, null, null, true, true);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Label20.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(Window10Label20.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null), null, "Length", new object[] {  }, null, null, null), 1), Window10Label20.MyObj }, null, null, false, true);
			
			// The text box backing object is a TextBoks. It is registered under the window like
			// the labels.
			Window10Text10.MyObj = new TextBoks(true, true, false);
			NewLateBinding.LateSet(Window10Text10.MyObj, null, "proj", new object[] { proj }, null, null);
			NewLateBinding.LateSet(Window10Text10.MyObj, null, "obj", new object[] { Window10Text10 }, null, null);
			NewLateBinding.LateSet(Window10Text10.MyObj, null, "VBname", new object[] { "Window10Text10" }, null, null);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Text10.MyObj, null, "MyObj", new object[] {  }, null, null, null), null, "MyForm", new object[] { Window10Window10.MyObj }, null, null, false, true);
			forJoined = NewLateBinding.LateGet(NewLateBinding.LateGet(Window10Text10.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null);
			ReDimsO(ref forJoined, 0, 0);
			
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Text10.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { forJoined }, null, null, true, true);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Text10.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(Window10Text10.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null), null, "Length", new object[] {  }, null, null, null), 1), Window10Text10.MyObj }, null, null, false, true);
			
			// The third label follows the same five steps: create, set proj/obj/VBname, point
			// MyForm at the window, ReDimsO, store at the last index.
			Window10Label30.MyObj = new Label(true, true, false);
			NewLateBinding.LateSet(Window10Label30.MyObj, null, "proj", new object[] { proj }, null, null);
			NewLateBinding.LateSet(Window10Label30.MyObj, null, "obj", new object[] { Window10Label30 }, null, null);
			NewLateBinding.LateSet(Window10Label30.MyObj, null, "VBname", new object[] { "Window10Label30" }, null, null);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Label30.MyObj, null, "MyObj", new object[] {  }, null, null, null), null, "MyForm", new object[] { Window10Window10.MyObj }, null, null, false, true);
			forJoined = NewLateBinding.LateGet(NewLateBinding.LateGet(Window10Label30.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null);
			ReDimsO(ref forJoined, 0, 0);
			
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Label30.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { forJoined }, null, null, true, true);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Label30.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(Window10Label30.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null), null, "Length", new object[] {  }, null, null, null), 1), Window10Label30.MyObj }, null, null, false, true);
			
			
			
			
			
			
			
			
			// Progress is updated between groups only. The values are fixed and do not depend on
			// how many objects remain.
			ProgressForm.ProgressBar1.Value = 7;
			// The button backing object is registered in the window's MyObjs like the controls
			// before it.
			Window10Button10.MyObj = new Button(true, true, false);
			NewLateBinding.LateSet(Window10Button10.MyObj, null, "proj", new object[] { proj }, null, null);
			NewLateBinding.LateSet(Window10Button10.MyObj, null, "obj", new object[] { Window10Button10 }, null, null);
			NewLateBinding.LateSet(Window10Button10.MyObj, null, "VBname", new object[] { "Window10Button10" }, null, null);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Button10.MyObj, null, "MyObj", new object[] {  }, null, null, null), null, "MyForm", new object[] { Window10Window10.MyObj }, null, null, false, true);
			forJoined = NewLateBinding.LateGet(NewLateBinding.LateGet(Window10Button10.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null);
			ReDimsO(ref forJoined, 0, 0);
			
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Button10.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { forJoined }, null, null, true, true);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Button10.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(Window10Button10.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null), null, "Length", new object[] {  }, null, null, null), 1), Window10Button10.MyObj }, null, null, false, true);
			
			
			
			
			
			
			
			
			
			
			
			
			
			
			// The rich text box is the last control tied to the main window.
			Window10Rich_document10.MyObj = new RichText(true, true, false);
			NewLateBinding.LateSet(Window10Rich_document10.MyObj, null, "proj", new object[] { proj }, null, null);
			NewLateBinding.LateSet(Window10Rich_document10.MyObj, null, "obj", new object[] { Window10Rich_document10 }, null, null);
			NewLateBinding.LateSet(Window10Rich_document10.MyObj, null, "VBname", new object[] { "Window10Rich_document10" }, null, null);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Rich_document10.MyObj, null, "MyObj", new object[] {  }, null, null, null), null, "MyForm", new object[] { Window10Window10.MyObj }, null, null, false, true);
			forJoined = NewLateBinding.LateGet(NewLateBinding.LateGet(Window10Rich_document10.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null);
			ReDimsO(ref forJoined, 0, 0);
			
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Rich_document10.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { forJoined }, null, null, true, true);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Rich_document10.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(Window10Rich_document10.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null), null, "Length", new object[] {  }, null, null, null), 1), Window10Rich_document10.MyObj }, null, null, false, true);
			
			
			
			
			
			
			
			
			
			
			
			
			
			
			
			
			
			
			
			
			// The second form starts its own group. It gets its own Forms backing object, its own
			// slot in RunProj.f, and a MyForm that points at itself, just like the main window.
			_Useful_objects0_Useful_objects0.MyObj = new Forms(true, false, true, false);
			NewLateBinding.LateSet(_Useful_objects0_Useful_objects0.MyObj, null, "proj", new object[] { proj }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_Useful_objects0.MyObj, null, "obj", new object[] { _Useful_objects0_Useful_objects0 }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_Useful_objects0.MyObj, null, "VBname", new object[] { "_Useful_objects0_Useful_objects0" }, null, null);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Useful_objects0.MyObj, null, "MyObj", new object[] {  }, null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
			ReDims(ref RunProj.f, 0, 0);
			RunProj.f[RunProj.f.Length - 1] = (Forms)_Useful_objects0_Useful_objects0.MyObj;
			forJoined = NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Useful_objects0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null);
			ReDimsO(ref forJoined, 0, 0);
			
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Useful_objects0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { forJoined }, null, null, true, true);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Useful_objects0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Useful_objects0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null), null, "Length", new object[] {  }, null, null, null), 1), _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
			
			// From here on, helper objects point MyForm at the second form's backing object, so
			// they collect in its MyObjs instead of the window's.
			_Useful_objects0_Screen0.MyObj = new Poleznie("_Screen");
			NewLateBinding.LateSet(_Useful_objects0_Screen0.MyObj, null, "proj", new object[] { proj }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_Screen0.MyObj, null, "obj", new object[] { _Useful_objects0_Screen0 }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_Screen0.MyObj, null, "VBname", new object[] { "_Useful_objects0_Screen0" }, null, null);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Screen0.MyObj, null, "MyObj", new object[] {  }, null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
			forJoined = NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Screen0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null);
			ReDimsO(ref forJoined, 0, 0);
			
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Screen0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { forJoined }, null, null, true, true);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Screen0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Screen0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null), null, "Length", new object[] {  }, null, null, null), 1), _Useful_objects0_Screen0.MyObj }, null, null, false, true);
			
			// The files-and-paths helper is registered here. The Created handler later reaches it
			// by the unique name "_Useful objects._Files and paths".
			_Useful_objects0_Files_and_paths0.MyObj = new Poleznie("_Files and paths");
			NewLateBinding.LateSet(_Useful_objects0_Files_and_paths0.MyObj, null, "proj", new object[] { proj }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_Files_and_paths0.MyObj, null, "obj", new object[] { _Useful_objects0_Files_and_paths0 }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_Files_and_paths0.MyObj, null, "VBname", new object[] { "_Useful_objects0_Files_and_paths0" }, null, null);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Files_and_paths0.MyObj, null, "MyObj", new object[] {  }, null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
			forJoined = NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Files_and_paths0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null);
			ReDimsO(ref forJoined, 0, 0);
			
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Files_and_paths0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { forJoined }, null, null, true, true);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Files_and_paths0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Files_and_paths0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null), null, "Length", new object[] {  }, null, null, null), 1), _Useful_objects0_Files_and_paths0.MyObj }, null, null, false, true);
			
			
			
			
			
			
			ProgressForm.ProgressBar1.Value = 14;
			// The interrupts helper is registered the same way. Nothing in this class calls it
			// after setup.
			_Useful_objects0_Interrupts0.MyObj = new Poleznie("_Interrupts");
			NewLateBinding.LateSet(_Useful_objects0_Interrupts0.MyObj, null, "proj", new object[] { proj }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_Interrupts0.MyObj, null, "obj", new object[] { _Useful_objects0_Interrupts0 }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_Interrupts0.MyObj, null, "VBname", new object[] { "_Useful_objects0_Interrupts0" }, null, null);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Interrupts0.MyObj, null, "MyObj", new object[] {  }, null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
			forJoined = NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Interrupts0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null);
			ReDimsO(ref forJoined, 0, 0);
			
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Interrupts0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { forJoined }, null, null, true, true);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Interrupts0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Interrupts0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null), null, "Length", new object[] {  }, null, null, null), 1), _Useful_objects0_Interrupts0.MyObj }, null, null, false, true);
			
			// The system helper is registered under the second form.
			_Useful_objects0_System0.MyObj = new Poleznie("_System");
			NewLateBinding.LateSet(_Useful_objects0_System0.MyObj, null, "proj", new object[] { proj }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_System0.MyObj, null, "obj", new object[] { _Useful_objects0_System0 }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_System0.MyObj, null, "VBname", new object[] { "_Useful_objects0_System0" }, null, null);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_System0.MyObj, null, "MyObj", new object[] {  }, null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
			forJoined = NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_System0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null);
			ReDimsO(ref forJoined, 0, 0);
			
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_System0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { forJoined }, null, null, true, true);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_System0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_System0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null), null, "Length", new object[] {  }, null, null, null), 1), _Useful_objects0_System0.MyObj }, null, null, false, true);
			
			// The registry helper is registered under the second form.
			_Useful_objects0_Registry0.MyObj = new Poleznie("_Registry");
			NewLateBinding.LateSet(_Useful_objects0_Registry0.MyObj, null, "proj", new object[] { proj }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_Registry0.MyObj, null, "obj", new object[] { _Useful_objects0_Registry0 }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_Registry0.MyObj, null, "VBname", new object[] { "_Useful_objects0_Registry0" }, null, null);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Registry0.MyObj, null, "MyObj", new object[] {  }, null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
			forJoined = NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Registry0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null);
			ReDimsO(ref forJoined, 0, 0);
			
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Registry0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { forJoined }, null, null, true, true);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Registry0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Registry0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null), null, "Length", new object[] {  }, null, null, null), 1), _Useful_objects0_Registry0.MyObj }, null, null, false, true);
			
			// The call-event helper is registered under the second form.
			_Useful_objects0_Call_event0.MyObj = new Poleznie("_Call event");
			NewLateBinding.LateSet(_Useful_objects0_Call_event0.MyObj, null, "proj", new object[] { proj }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_Call_event0.MyObj, null, "obj", new object[] { _Useful_objects0_Call_event0 }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_Call_event0.MyObj, null, "VBname", new object[] { "_Useful_objects0_Call_event0" }, null, null);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Call_event0.MyObj, null, "MyObj", new object[] {  }, null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
			forJoined = NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Call_event0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null);
			ReDimsO(ref forJoined, 0, 0);
			
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Call_event0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { forJoined }, null, null, true, true);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Call_event0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Call_event0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null), null, "Length", new object[] {  }, null, null, null), 1), _Useful_objects0_Call_event0.MyObj }, null, null, false, true);
			
			// The text helper is registered under the second form.
			_Useful_objects0_Text0.MyObj = new Poleznie("_Text");
			NewLateBinding.LateSet(_Useful_objects0_Text0.MyObj, null, "proj", new object[] { proj }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_Text0.MyObj, null, "obj", new object[] { _Useful_objects0_Text0 }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_Text0.MyObj, null, "VBname", new object[] { "_Useful_objects0_Text0" }, null, null);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Text0.MyObj, null, "MyObj", new object[] {  }, null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
			forJoined = NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Text0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null);
			ReDimsO(ref forJoined, 0, 0);
			
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Text0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { forJoined }, null, null, true, true);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Text0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Text0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null), null, "Length", new object[] {  }, null, null, null), 1), _Useful_objects0_Text0.MyObj }, null, null, false, true);
			
			ProgressForm.ProgressBar1.Value = 21;
			// The show-message helper is registered here. The Click handler reaches it as "_Useful
			// objects._Show messange" to display its confirmation.
			_Useful_objects0_Show_messange0.MyObj = new Poleznie("_Show messange");
			NewLateBinding.LateSet(_Useful_objects0_Show_messange0.MyObj, null, "proj", new object[] { proj }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_Show_messange0.MyObj, null, "obj", new object[] { _Useful_objects0_Show_messange0 }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_Show_messange0.MyObj, null, "VBname", new object[] { "_Useful_objects0_Show_messange0" }, null, null);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Show_messange0.MyObj, null, "MyObj", new object[] {  }, null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
			forJoined = NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Show_messange0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null);
			ReDimsO(ref forJoined, 0, 0);
			
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Show_messange0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { forJoined }, null, null, true, true);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Show_messange0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Show_messange0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null), null, "Length", new object[] {  }, null, null, null), 1), _Useful_objects0_Show_messange0.MyObj }, null, null, false, true);
			
			// The date helper is registered under the second form.
			_Useful_objects0_Date0.MyObj = new Poleznie("_Date");
			NewLateBinding.LateSet(_Useful_objects0_Date0.MyObj, null, "proj", new object[] { proj }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_Date0.MyObj, null, "obj", new object[] { _Useful_objects0_Date0 }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_Date0.MyObj, null, "VBname", new object[] { "_Useful_objects0_Date0" }, null, null);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Date0.MyObj, null, "MyObj", new object[] {  }, null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
			forJoined = NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Date0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null);
			ReDimsO(ref forJoined, 0, 0);
			
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Date0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { forJoined }, null, null, true, true);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Date0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Date0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null), null, "Length", new object[] {  }, null, null, null), 1), _Useful_objects0_Date0.MyObj }, null, null, false, true);
			
			// The last helper is registered, after which the second form's MyObjs holds all ten
			// helpers together with the form itself.
			_Useful_objects0_Advanced_tools0.MyObj = new Poleznie("_Advanced tools");
			NewLateBinding.LateSet(_Useful_objects0_Advanced_tools0.MyObj, null, "proj", new object[] { proj }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_Advanced_tools0.MyObj, null, "obj", new object[] { _Useful_objects0_Advanced_tools0 }, null, null);
			NewLateBinding.LateSet(_Useful_objects0_Advanced_tools0.MyObj, null, "VBname", new object[] { "_Useful_objects0_Advanced_tools0" }, null, null);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Advanced_tools0.MyObj, null, "MyObj", new object[] {  }, null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
			forJoined = NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Advanced_tools0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null);
			ReDimsO(ref forJoined, 0, 0);
			
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Advanced_tools0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { forJoined }, null, null, true, true);
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Advanced_tools0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] { Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Advanced_tools0.MyObj, null, "MyForm", new object[] {  }, null, null, null), null, "MyObjs", new object[] {  }, null, null, null), null, "Length", new object[] {  }, null, null, null), 1), _Useful_objects0_Advanced_tools0.MyObj }, null, null, false, true);
			ProgressForm.ProgressBar1.Value = 25;
			
			// Only the main window receives child controls. The second form gets none, since its
			// members are helper objects rather than controls.
			Window10Window10.Controls.Add(Window10Label10);
			Window10Window10.Controls.Add(Window10Label20);
			Window10Window10.Controls.Add(Window10Text10);
			Window10Window10.Controls.Add(Window10Label30);
			ProgressForm.ProgressBar1.Value = 28;
			Window10Window10.Controls.Add(Window10Button10);
			Window10Window10.Controls.Add(Window10Rich_document10);
			ProgressForm.ProgressBar1.Value = 31;
			
			
			
			
			ProgressForm.ProgressBar1.Value = 33;
			
			
			
			
			ProgressForm.ProgressBar1.Value = 35;
			
			// Each BringToFront moves that control to the top of the window's z-order, so calling
			// them in this order leaves the rich text box topmost and the title label lowest.
			Window10Label10.BringToFront();
			Window10Label20.BringToFront();
			Window10Text10.BringToFront();
			Window10Label30.BringToFront();
			Window10Button10.BringToFront();
			Window10Rich_document10.BringToFront();
			ProgressForm.ProgressBar1.Value = 38;
			
			
			
			
			ProgressForm.ProgressBar1.Value = 41;
			
			
			
			
			ProgressForm.ProgressBar1.Value = 43;
			
			
			
			
			ProgressForm.ProgressBar1.Value = 45;
			
			
			
			
			// Every property value is passed through perevesti with true before assignment, and
			// the setters receive whatever it returns.
			Window10Window10.Props.AllowRunCopies = perevesti("Yes", true);
			Window10Window10.Props.AssociateWithExtensions = perevesti("", true);
			// Numeric properties convert perevesti's result with Conversions.ToInteger. Text that
			// is not a number throws InvalidCastException, which stops Initial with the progress
			// form still visible.
			Window10Window10.Props.AutoScrollMinSizeHeight = Conversions.ToInteger(perevesti("0", true));
			Window10Window10.Props.AutoScrollMinSizeWidth = Conversions.ToInteger(perevesti("0", true));
			Window10Window10.Props.AutoScrollPositionX = Conversions.ToInteger(perevesti("0", true));
			Window10Window10.Props.AutoScrollPositionY = Conversions.ToInteger(perevesti("0", true));
			Window10Window10.Props.AutoRun = perevesti("No", true);
			Window10Window10.Props.BackColor = perevesti("240; 240; 240;", true);
			Window10Window10.Props.BackgroundImage = perevesti("Nothing", true);
			Window10Window10.Props.BackgroundImageLayout = perevesti("Tile", true);
			Window10Window10.Props[true] = perevesti("Nothing", true);
			Window10Window10.Props.ControlBox = perevesti("Yes", true);
			Window10Window10.Props.Cursor = perevesti("Default", true);
			Window10Window10.Props.Enabled = perevesti("Yes", true);
			// ForbidClose is checked first in the FormClosing handler. A value that DaOrNet
			// accepts cancels every close of this window.
			Window10Window10.Props.ForbidClose = perevesti("No", true);
			Window10Window10.Props.ForbidMaximize = perevesti("No", true);
			Window10Window10.Props.ForbidMinimize = perevesti("No", true);
			Window10Window10.Props.ForeColor = perevesti("Black", true);
			Window10Window10.Props.FormBorderStyle = perevesti("Normal", true);
			Window10Window10.Props.Icon = perevesti("Nothing", true);
			Window10Window10.Props.Index = perevesti("0", true);
			// MainForm is the value the closing and disposal handlers test to choose between
			// exiting the application and only hiding the window.
			Window10Window10.Props.MainForm = perevesti("Yes", true);
			Window10Window10.Props.set_MainMenuStrip(true, perevesti("Nothing", true));
			Window10Window10.Props.MaximumHeight = Conversions.ToInteger(perevesti("0", true));
			Window10Window10.Props.MaximumWidth = Conversions.ToInteger(perevesti("0", true));
			Window10Window10.Props.MinimumHeight = Conversions.ToInteger(perevesti("0", true));
			Window10Window10.Props.MinimumWidth = Conversions.ToInteger(perevesti("0", true));
			Window10Window10.Props.Name = perevesti("Window1", true);
			Window10Window10.Props.Opacity = Conversions.ToInteger(perevesti("100", true));
			Window10Window10.Props.Scroll = perevesti("No", true);
			Window10Window10.Props.ShowIcon = perevesti("Yes", true);
			Window10Window10.Props.ShowInTaskbar = perevesti("Yes", true);
			Window10Window10.Props.ShowInTray = perevesti("No", true);
			// Placement uses the coordinates given by X and Y below, both 0.
			Window10Window10.Props.StartPosition = perevesti("Specified coordinates", true);
			Window10Window10.Props.TabIndex = Conversions.ToInteger(perevesti("0", true));
			Window10Window10.Props.TabStop = perevesti("Yes", true);
			Window10Window10.Props.Tag = perevesti("", true);
			Window10Window10.Props.Text = perevesti("Окно1", true);
			Window10Window10.Props.ToolTip = perevesti("", true);
			Window10Window10.Props.TopMost = perevesti("No", true);
			Window10Window10.Props.TransparentcyKey = perevesti("Nothing", true);
			// StatusTemp is assigned directly, without going through perevesti.
			Window10Window10.StatusTemp = "Normal";
			
			// Geometry comes last. The window is 691 wide and 479 high at position 0,0.
			Window10Window10.Props.X = Conversions.ToInteger(perevesti("0", true));
			Window10Window10.Props.Y = Conversions.ToInteger(perevesti("0", true));
			Window10Window10.Props.Height = Conversions.ToInteger(perevesti("479", true));
			Window10Window10.Props.Width = Conversions.ToInteger(perevesti("691", true));
			Window10Window10.Props.Visible = perevesti("Yes", true);
			// Height and Width are written again after Visible, so these are the last size values
			// the window receives during setup.
			Window10Window10.Props.Height = Conversions.ToInteger(perevesti("479", true));
			Window10Window10.Props.Width = Conversions.ToInteger(perevesti("691", true));
			ProgressForm.ProgressBar1.Value = 48;
			
			// Title label properties. Its font size of 14 is larger than the 8 used by the other
			// controls.
			Window10Label10.Props.Anchor = perevesti("On top", true);
			Window10Label10.Props.AutoEllipsis = perevesti("Yes", true);
			Window10Label10.Props.BackColor = perevesti("240; 240; 240;", true);
			Window10Label10.Props.BackgroundImage = perevesti("Nothing", true);
			Window10Label10.Props.BackgroundImageLayout = perevesti("Tile", true);
			Window10Label10.Props.BorderStyle = perevesti("Nothing", true);
			Window10Label10.Props[true] = perevesti("Nothing", true);
			Window10Label10.Props.Cursor = perevesti("Default", true);
			Window10Label10.Props.Dock = perevesti("Nothing", true);
			Window10Label10.Props.Enabled = perevesti("Yes", true);
			Window10Label10.Props.FontBold = perevesti("No", true);
			Window10Label10.Props.FontFamily = perevesti("Microsoft Sans Serif", true);
			Window10Label10.Props.FontItalic = perevesti("No", true);
			Window10Label10.Props.FontSize = Conversions.ToInteger(perevesti("14", true));
			Window10Label10.Props.FontStrikeout = perevesti("No", true);
			Window10Label10.Props.FontUnderline = perevesti("No", true);
			Window10Label10.Props.ForeColor = perevesti("Black", true);
			Window10Label10.Props.Image = perevesti("Nothing", true);
			Window10Label10.Props.ImageAlign = perevesti("Center", true);
			Window10Label10.Props.Index = perevesti("0", true);
			Window10Label10.Props.MaximumHeight = Conversions.ToInteger(perevesti("0", true));
			Window10Label10.Props.MaximumWidth = Conversions.ToInteger(perevesti("0", true));
			Window10Label10.Props.MinimumHeight = Conversions.ToInteger(perevesti("0", true));
			Window10Label10.Props.MinimumWidth = Conversions.ToInteger(perevesti("0", true));
			Window10Label10.Props.Name = perevesti("Label1", true);
			Window10Label10.Props.PaddingBottom = Conversions.ToInteger(perevesti("0", true));
			Window10Label10.Props.PaddingLeft = Conversions.ToInteger(perevesti("0", true));
			Window10Label10.Props.PaddingRight = Conversions.ToInteger(perevesti("0", true));
			Window10Label10.Props.PaddingTop = Conversions.ToInteger(perevesti("0", true));
			Window10Label10.Props.TabIndex = Conversions.ToInteger(perevesti("0", true));
			Window10Label10.Props.TabStop = perevesti("Yes", true);
			Window10Label10.Props.Tag = perevesti("", true);
			Window10Label10.Props.Text = perevesti("Text reader", true);
			Window10Label10.Props.TextAlign = perevesti("center", true);
			Window10Label10.Props.ToolTip = perevesti("", true);
			
			// The label spans x 98 to 588 (98 + 490) and y 8 to 37 (8 + 29).
			Window10Label10.Props.X = Conversions.ToInteger(perevesti("98", true));
			Window10Label10.Props.Y = Conversions.ToInteger(perevesti("8", true));
			Window10Label10.Props.Height = Conversions.ToInteger(perevesti("29", true));
			Window10Label10.Props.Width = Conversions.ToInteger(perevesti("490", true));
			Window10Label10.Props.Visible = perevesti("Yes", true);
			Window10Label10.Props.Height = Conversions.ToInteger(perevesti("29", true));
			Window10Label10.Props.Width = Conversions.ToInteger(perevesti("490", true));
			ProgressForm.ProgressBar1.Value = 51;
			
			// Second label properties: an 8-point caption above the text box.
			Window10Label20.Props.Anchor = perevesti("Left_top", true);
			Window10Label20.Props.AutoEllipsis = perevesti("Yes", true);
			Window10Label20.Props.BackColor = perevesti("240; 240; 240;", true);
			Window10Label20.Props.BackgroundImage = perevesti("Nothing", true);
			Window10Label20.Props.BackgroundImageLayout = perevesti("Tile", true);
			Window10Label20.Props.BorderStyle = perevesti("Nothing", true);
			Window10Label20.Props[true] = perevesti("Nothing", true);
			Window10Label20.Props.Cursor = perevesti("Default", true);
			Window10Label20.Props.Dock = perevesti("Nothing", true);
			Window10Label20.Props.Enabled = perevesti("Yes", true);
			Window10Label20.Props.FontBold = perevesti("No", true);
			Window10Label20.Props.FontFamily = perevesti("Microsoft Sans Serif", true);
			Window10Label20.Props.FontItalic = perevesti("No", true);
			Window10Label20.Props.FontSize = Conversions.ToInteger(perevesti("8", true));
			Window10Label20.Props.FontStrikeout = perevesti("No", true);
			Window10Label20.Props.FontUnderline = perevesti("No", true);
			Window10Label20.Props.ForeColor = perevesti("Black", true);
			Window10Label20.Props.Image = perevesti("Nothing", true);
			Window10Label20.Props.ImageAlign = perevesti("Center", true);
			Window10Label20.Props.Index = perevesti("0", true);
			Window10Label20.Props.MaximumHeight = Conversions.ToInteger(perevesti("0", true));
			Window10Label20.Props.MaximumWidth = Conversions.ToInteger(perevesti("0", true));
			Window10Label20.Props.MinimumHeight = Conversions.ToInteger(perevesti("0", true));
			Window10Label20.Props.MinimumWidth = Conversions.ToInteger(perevesti("0", true));
			Window10Label20.Props.Name = perevesti("Label2", true);
			Window10Label20.Props.PaddingBottom = Conversions.ToInteger(perevesti("0", true));
			Window10Label20.Props.PaddingLeft = Conversions.ToInteger(perevesti("0", true));
			Window10Label20.Props.PaddingRight = Conversions.ToInteger(perevesti("0", true));
			Window10Label20.Props.PaddingTop = Conversions.ToInteger(perevesti("0", true));
			Window10Label20.Props.TabIndex = Conversions.ToInteger(perevesti("0", true));
			Window10Label20.Props.TabStop = perevesti("Yes", true);
			Window10Label20.Props.Tag = perevesti("", true);
			Window10Label20.Props.Text = perevesti("Associate this program with theese extentions", true);
			Window10Label20.Props.TextAlign = perevesti("center", true);
			Window10Label20.Props.ToolTip = perevesti("", true);
			
			// It spans x 0 to 325 and sits at y 56, above the text box row at y 80.
			Window10Label20.Props.X = Conversions.ToInteger(perevesti("0", true));
			Window10Label20.Props.Y = Conversions.ToInteger(perevesti("56", true));
			Window10Label20.Props.Height = Conversions.ToInteger(perevesti("13", true));
			Window10Label20.Props.Width = Conversions.ToInteger(perevesti("325", true));
			Window10Label20.Props.Visible = perevesti("Yes", true);
			Window10Label20.Props.Height = Conversions.ToInteger(perevesti("13", true));
			Window10Label20.Props.Width = Conversions.ToInteger(perevesti("325", true));
			ProgressForm.ProgressBar1.Value = 54;
			
			// Text box properties. AllowInput is set to "All", and TextBoxAllow runs on every key
			// press against this box.
			Window10Text10.Props.AllowInput = perevesti("All", true);
			Window10Text10.Props.Anchor = perevesti("Right_left_top", true);
			Window10Text10.Props.BackColor = perevesti("White", true);
			Window10Text10.Props.BorderStyle = perevesti("3D", true);
			Window10Text10.Props[true] = perevesti("Nothing", true);
			Window10Text10.Props.Dock = perevesti("Nothing", true);
			Window10Text10.Props.Enabled = perevesti("Yes", true);
			Window10Text10.Props.FontBold = perevesti("No", true);
			Window10Text10.Props.FontFamily = perevesti("Microsoft Sans Serif", true);
			Window10Text10.Props.FontItalic = perevesti("No", true);
			Window10Text10.Props.FontSize = Conversions.ToInteger(perevesti("8", true));
			Window10Text10.Props.FontStrikeout = perevesti("No", true);
			Window10Text10.Props.FontUnderline = perevesti("No", true);
			Window10Text10.Props.ForeColor = perevesti("Black", true);
			Window10Text10.Props.HideSelection = perevesti("No", true);
			Window10Text10.Props.Index = perevesti("0", true);
			Window10Text10.Props.MaximumHeight = Conversions.ToInteger(perevesti("0", true));
			// MaximumLength is 32767 characters for this single-line box.
			Window10Text10.Props.MaximumLength = Conversions.ToInteger(perevesti("32767", true));
			Window10Text10.Props.MaximumWidth = Conversions.ToInteger(perevesti("0", true));
			Window10Text10.Props.MinimumHeight = Conversions.ToInteger(perevesti("0", true));
			Window10Text10.Props.MinimumWidth = Conversions.ToInteger(perevesti("0", true));
			Window10Text10.Props.MultiLine = perevesti("No", true);
			Window10Text10.Props.Name = perevesti("Text1", true);
			Window10Text10.Props.PasswordChar = perevesti("", true);
			Window10Text10.Props.ReadOnly = perevesti("No", true);
			Window10Text10.Props.ScrollBars = perevesti("No", true);
			Window10Text10.Props.SelectedText = perevesti("", true);
			Window10Text10.Props.SelectionLength = perevesti("0", true);
			Window10Text10.Props.SelectionStart = perevesti("1", true);
			Window10Text10.Props.TabIndex = Conversions.ToInteger(perevesti("0", true));
			Window10Text10.Props.TabStop = perevesti("Yes", true);
			Window10Text10.Props.Tag = perevesti("", true);
			// This default list is what the button stores and reports if the user changes nothing.
			Window10Text10.Props.Text = perevesti(".txt, .rtf, .ini", true);
			Window10Text10.Props.TextPosition = perevesti("On left", true);
			Window10Text10.Props.ToolTip = perevesti("", true);
			Window10Text10.Props.WordWrap = perevesti("Yes", true);
			
			// The box spans x 8 to 309 (8 + 301). That leaves a 5-pixel gap before the button at x
			// 314 on the same row, y 80.
			Window10Text10.Props.X = Conversions.ToInteger(perevesti("8", true));
			Window10Text10.Props.Y = Conversions.ToInteger(perevesti("80", true));
			Window10Text10.Props.Height = Conversions.ToInteger(perevesti("20", true));
			Window10Text10.Props.Width = Conversions.ToInteger(perevesti("301", true));
			Window10Text10.Props.Visible = perevesti("Yes", true);
			Window10Text10.Props.Height = Conversions.ToInteger(perevesti("20", true));
			Window10Text10.Props.Width = Conversions.ToInteger(perevesti("301", true));
			ProgressForm.ProgressBar1.Value = 57;
			
			// Third label properties. It is anchored right and top, like the button beside it.
			Window10Label30.Props.Anchor = perevesti("Right_top", true);
			Window10Label30.Props.AutoEllipsis = perevesti("Yes", true);
			Window10Label30.Props.BackColor = perevesti("240; 240; 240;", true);
			Window10Label30.Props.BackgroundImage = perevesti("Nothing", true);
			Window10Label30.Props.BackgroundImageLayout = perevesti("Tile", true);
			Window10Label30.Props.BorderStyle = perevesti("Nothing", true);
			Window10Label30.Props[true] = perevesti("Nothing", true);
			Window10Label30.Props.Cursor = perevesti("Default", true);
			Window10Label30.Props.Dock = perevesti("Nothing", true);
			Window10Label30.Props.Enabled = perevesti("Yes", true);
			Window10Label30.Props.FontBold = perevesti("No", true);
			Window10Label30.Props.FontFamily = perevesti("Microsoft Sans Serif", true);
			Window10Label30.Props.FontItalic = perevesti("No", true);
			Window10Label30.Props.FontSize = Conversions.ToInteger(perevesti("8", true));
			Window10Label30.Props.FontStrikeout = perevesti("No", true);
			Window10Label30.Props.FontUnderline = perevesti("No", true);
			Window10Label30.Props.ForeColor = perevesti("Black", true);
			Window10Label30.Props.Image = perevesti("Nothing", true);
			Window10Label30.Props.ImageAlign = perevesti("Center", true);
			Window10Label30.Props.Index = perevesti("0", true);
			Window10Label30.Props.MaximumHeight = Conversions.ToInteger(perevesti("0", true));
			Window10Label30.Props.MaximumWidth = Conversions.ToInteger(perevesti("0", true));
			Window10Label30.Props.MinimumHeight = Conversions.ToInteger(perevesti("0", true));
			Window10Label30.Props.MinimumWidth = Conversions.ToInteger(perevesti("0", true));
			Window10Label30.Props.Name = perevesti("Label3", true);
			Window10Label30.Props.PaddingBottom = Conversions.ToInteger(perevesti("0", true));
			Window10Label30.Props.PaddingLeft = Conversions.ToInteger(perevesti("0", true));
			Window10Label30.Props.PaddingRight = Conversions.ToInteger(perevesti("0", true));
			Window10Label30.Props.PaddingTop = Conversions.ToInteger(perevesti("0", true));
			Window10Label30.Props.TabIndex = Conversions.ToInteger(perevesti("0", true));
			Window10Label30.Props.TabStop = perevesti("Yes", true);
			Window10Label30.Props.Tag = perevesti("", true);
			Window10Label30.Props.Text = perevesti("Files of these types will default to open the program. Before it please compile this program (ctrl+b) and run", true);
			Window10Label30.Props.TextAlign = perevesti("center", true);
			Window10Label30.Props.ToolTip = perevesti("", true);
			
			// It spans x 418 to 668 (418 + 250), 3 pixels past the button's right edge at 415.
			Window10Label30.Props.X = Conversions.ToInteger(perevesti("418", true));
			Window10Label30.Props.Y = Conversions.ToInteger(perevesti("76", true));
			Window10Label30.Props.Height = Conversions.ToInteger(perevesti("29", true));
			Window10Label30.Props.Width = Conversions.ToInteger(perevesti("250", true));
			Window10Label30.Props.Visible = perevesti("Yes", true);
			Window10Label30.Props.Height = Conversions.ToInteger(perevesti("29", true));
			Window10Label30.Props.Width = Conversions.ToInteger(perevesti("250", true));
			ProgressForm.ProgressBar1.Value = 60;
			
			// Button properties. BackColor is "Nothing" here, while the labels use an explicit
			// color.
			Window10Button10.Props.Anchor = perevesti("Right_top", true);
			Window10Button10.Props.AutoEllipsis = perevesti("Yes", true);
			Window10Button10.Props.BackColor = perevesti("Nothing", true);
			Window10Button10.Props.BackgroundImage = perevesti("Nothing", true);
			Window10Button10.Props.BackgroundImageLayout = perevesti("Tile", true);
			Window10Button10.Props[true] = perevesti("Nothing", true);
			Window10Button10.Props.Cursor = perevesti("Default", true);
			Window10Button10.Props.Dock = perevesti("Nothing", true);
			Window10Button10.Props.Enabled = perevesti("Yes", true);
			Window10Button10.Props.FlatStyle = perevesti("Default", true);
			Window10Button10.Props.FontBold = perevesti("No", true);
			Window10Button10.Props.FontFamily = perevesti("Microsoft Sans Serif", true);
			Window10Button10.Props.FontItalic = perevesti("No", true);
			Window10Button10.Props.FontSize = Conversions.ToInteger(perevesti("8", true));
			Window10Button10.Props.FontStrikeout = perevesti("No", true);
			Window10Button10.Props.FontUnderline = perevesti("No", true);
			Window10Button10.Props.ForeColor = perevesti("Black", true);
			Window10Button10.Props.Image = perevesti("Nothing", true);
			Window10Button10.Props.ImageAlign = perevesti("Center", true);
			Window10Button10.Props.Index = perevesti("0", true);
			Window10Button10.Props.MaximumHeight = Conversions.ToInteger(perevesti("0", true));
			Window10Button10.Props.MaximumWidth = Conversions.ToInteger(perevesti("0", true));
			Window10Button10.Props.MinimumHeight = Conversions.ToInteger(perevesti("0", true));
			Window10Button10.Props.MinimumWidth = Conversions.ToInteger(perevesti("0", true));
			Window10Button10.Props.Name = perevesti("Button1", true);
			Window10Button10.Props.PaddingBottom = Conversions.ToInteger(perevesti("0", true));
			Window10Button10.Props.PaddingLeft = Conversions.ToInteger(perevesti("0", true));
			Window10Button10.Props.PaddingRight = Conversions.ToInteger(perevesti("0", true));
			Window10Button10.Props.PaddingTop = Conversions.ToInteger(perevesti("0", true));
			Window10Button10.Props.TabIndex = Conversions.ToInteger(perevesti("0", true));
			Window10Button10.Props.TabStop = perevesti("Yes", true);
			Window10Button10.Props.Tag = perevesti("", true);
			Window10Button10.Props.Text = perevesti("Associate!", true);
			Window10Button10.Props.TextAlign = perevesti("center", true);
			Window10Button10.Props.TextImageRelation = perevesti("Overlay", true);
			Window10Button10.Props.ToolTip = perevesti("", true);
			
			// The button spans x 314 to 415 (314 + 101) and y 80 to 103 (80 + 23).
			Window10Button10.Props.X = Conversions.ToInteger(perevesti("314", true));
			Window10Button10.Props.Y = Conversions.ToInteger(perevesti("80", true));
			Window10Button10.Props.Height = Conversions.ToInteger(perevesti("23", true));
			Window10Button10.Props.Width = Conversions.ToInteger(perevesti("101", true));
			Window10Button10.Props.Visible = perevesti("Yes", true);
			Window10Button10.Props.Height = Conversions.ToInteger(perevesti("23", true));
			Window10Button10.Props.Width = Conversions.ToInteger(perevesti("101", true));
			ProgressForm.ProgressBar1.Value = 63;
			
			// Rich text box properties. The anchor value is used exactly as written.
			Window10Rich_document10.Props.Anchor = perevesti("Right_letf_top_bottom", true);
			Window10Rich_document10.Props.BackColor = perevesti("White", true);
			Window10Rich_document10.Props.BorderStyle = perevesti("3D", true);
			Window10Rich_document10.Props[true] = perevesti("Nothing", true);
			// With DetectUrls and InternetLink set, links in the text raise LinkClicked, and the
			// handler below opens them.
			Window10Rich_document10.Props.DetectUrls = perevesti("Yes", true);
			Window10Rich_document10.Props.Dock = perevesti("Nothing", true);
			Window10Rich_document10.Props.EnableAutoDragDrop = perevesti("Yes", true);
			Window10Rich_document10.Props.Enabled = perevesti("Yes", true);
			Window10Rich_document10.Props.FontBold = perevesti("No", true);
			Window10Rich_document10.Props.FontFamily = perevesti("Microsoft Sans Serif", true);
			Window10Rich_document10.Props.FontItalic = perevesti("No", true);
			Window10Rich_document10.Props.FontSize = Conversions.ToInteger(perevesti("8", true));
			Window10Rich_document10.Props.FontStrikeout = perevesti("No", true);
			Window10Rich_document10.Props.FontUnderline = perevesti("No", true);
			Window10Rich_document10.Props.ForeColor = perevesti("Black", true);
			Window10Rich_document10.Props.HideSelection = perevesti("No", true);
			Window10Rich_document10.Props.Index = perevesti("0", true);
			Window10Rich_document10.Props.InternetLink = perevesti("Yes", true);
			Window10Rich_document10.Props.MaximumHeight = Conversions.ToInteger(perevesti("0", true));
			Window10Rich_document10.Props.MaximumLength = Conversions.ToInteger(perevesti("32767", true));
			Window10Rich_document10.Props.MaximumWidth = Conversions.ToInteger(perevesti("0", true));
			Window10Rich_document10.Props.MinimumHeight = Conversions.ToInteger(perevesti("0", true));
			Window10Rich_document10.Props.MinimumWidth = Conversions.ToInteger(perevesti("0", true));
			Window10Rich_document10.Props.MultiLine = perevesti("Yes", true);
			Window10Rich_document10.Props.Name = perevesti("Rich document1", true);
			Window10Rich_document10.Props.ReadOnly = perevesti("No", true);
			Window10Rich_document10.Props.ScrollBars = perevesti("Vertical", true);
			Window10Rich_document10.Props.SelectedText = perevesti("", true);
			Window10Rich_document10.Props.SelectionLength = perevesti("0", true);
			Window10Rich_document10.Props.SelectionStart = perevesti("1", true);
			Window10Rich_document10.Props.TabIndex = Conversions.ToInteger(perevesti("0", true));
			Window10Rich_document10.Props.TabStop = perevesti("Yes", true);
			Window10Rich_document10.Props.Tag = perevesti("", true);
			Window10Rich_document10.Props.Text = perevesti("Text document1", true);
			Window10Rich_document10.Props.ToolTip = perevesti("", true);
			Window10Rich_document10.Props.WordWrap = perevesti("Yes", true);
			
			// The box starts at 8,108 below the button row and reaches x 683 (8 + 675) and y 467
			// (108 + 359).
			Window10Rich_document10.Props.X = Conversions.ToInteger(perevesti("8", true));
			Window10Rich_document10.Props.Y = Conversions.ToInteger(perevesti("108", true));
			// ZoomFactor is converted to an integer, so only whole-number zoom values can be set
			// through this line.
			Window10Rich_document10.Props.ZoomFactor = Conversions.ToInteger(perevesti("1", true));
			Window10Rich_document10.Props.Height = Conversions.ToInteger(perevesti("359", true));
			Window10Rich_document10.Props.Width = Conversions.ToInteger(perevesti("675", true));
			Window10Rich_document10.Props.Visible = perevesti("Yes", true);
			Window10Rich_document10.Props.Height = Conversions.ToInteger(perevesti("359", true));
			Window10Rich_document10.Props.Width = Conversions.ToInteger(perevesti("675", true));
			// Rtf is assigned after Text, so the rich content set here is the last content written
			// during setup, until the Created handler loads a file.
			Window10Rich_document10.Props.Rtf = perevesti("{\\rtf1\\ansi\\ansicpg1251\\deff0{\\fonttbl{\\f0\\fnil\\fcharset204 Microsoft Sans Serif;}}¶\\viewkind4\\uc1\\pard\\lang1049\\f0\\fs16 Text document1\\par¶}¶", true);
			ProgressForm.ProgressBar1.Value = 66;
			
			
			
			// Helper objects get only a Name. The second form's "_Useful objects" becomes the
			// prefix of the unique names the handlers look up.
			_Useful_objects0_Useful_objects0.Props.Name = "_Useful objects";
			ProgressForm.ProgressBar1.Value = 69;
			
			// Each helper name matches the one given to its constructor and its Poleznie backing
			// object.
			_Useful_objects0_Screen0.Props.Name = "_Screen";
			ProgressForm.ProgressBar1.Value = 73;
			
			_Useful_objects0_Files_and_paths0.Props.Name = "_Files and paths";
			ProgressForm.ProgressBar1.Value = 76;
			
			_Useful_objects0_Interrupts0.Props.Name = "_Interrupts";
			ProgressForm.ProgressBar1.Value = 79;
			
			_Useful_objects0_System0.Props.Name = "_System";
			ProgressForm.ProgressBar1.Value = 82;
			
			_Useful_objects0_Registry0.Props.Name = "_Registry";
			ProgressForm.ProgressBar1.Value = 85;
			
			_Useful_objects0_Call_event0.Props.Name = "_Call event";
			ProgressForm.ProgressBar1.Value = 88;
			
			_Useful_objects0_Text0.Props.Name = "_Text";
			ProgressForm.ProgressBar1.Value = 91;
			
			_Useful_objects0_Show_messange0.Props.Name = "_Show messange";
			ProgressForm.ProgressBar1.Value = 94;
			
			_Useful_objects0_Date0.Props.Name = "_Date";
			ProgressForm.ProgressBar1.Value = 97;
			
			// The last helper is named without a progress step after it, so the bar stays at 97
			// until the form is hidden.
			_Useful_objects0_Advanced_tools0.Props.Name = "_Advanced tools";
			
			
			
			
			
			// Load runs on the window first and then on each control, in the order they were
			// added. The second form and its helpers are not loaded here.
			Window10Window10.Load();
			Window10Label10.Load();
			Window10Label20.Load();
			Window10Text10.Load();
			Window10Label30.Load();
			Window10Button10.Load();
			Window10Rich_document10.Load();
			
			// GetAllObjects runs while the initialization flag is still set, so any events it
			// triggers are ignored by the handlers.
			RunProj.GetAllObjects();
			
			// The flag must be cleared before RaiseCreate. Otherwise Window10Window10_Created
			// would return at once and no file would be loaded.
			RunProj.isINITIALIZATED = false;
			
			
			// Controls raise Created before the window. When the window's Created handler writes
			// into the rich text box, that control has already had its own Created event.
			Window10Label10.RaiseCreate();
			Window10Label20.RaiseCreate();
			Window10Text10.RaiseCreate();
			Window10Label30.RaiseCreate();
			Window10Button10.RaiseCreate();
			Window10Rich_document10.RaiseCreate();
			
			
			// The window's Created event fires last and runs Window10Window10_Created, which loads
			// the file passed in Associationpassedfile.
			Window10Window10.RaiseCreate();
			
			
			
			// Hiding the progress form is the final step. Any exception above leaves it on screen.
			ProgressForm.Hide();
		}
		
		/// <summary>
		/// When the main window is disposed and DaOrNet accepts its MainForm value, the whole
		/// application ends. Otherwise disposal has no further effect here.
		/// </summary>
		public static void
		Window10Window10_DisposedEnd(object sender, EventArgs e)
		{
			if (DaOrNet(Window10Window10.Props.MainForm))
			{
				// isCLOSING is set before Exit. Application.Exit raises FormClosing on open forms,
				// and the closing handlers test this flag to take their exit branch instead of
				// hiding.
				NewLateBinding.LateSet(proj, null, "isCLOSING", new object[] { true }, null, null);
				System.Windows.Forms.Application.Exit();
			}
		}
		
		/// <summary>
		/// Handles a close request on the main window in three outcomes: refuse it, exit the
		/// application, or cancel it and only hide the window.
		/// </summary>
		public static void
		Window10Window10_FormClosingNado(object sender, System.Windows.Forms.FormClosingEventArgs e)
		{
			
			// ForbidClose is tested before anything else, so it wins even while isCLOSING is true
			// and cancels that close too.
			if (DaOrNet(Window10Window10.Props.ForbidClose))
			{
				e.Cancel = true;
			}
			else
			{
				// Both sides are upper-cased and compared in binary mode, so case does not matter
				// but the text must otherwise match exactly. The result is OR-ed, late-bound, with
				// proj.isCLOSING and then converted to a Boolean.
				if (Conversions.ToBoolean(Operators.OrObject(Operators.CompareString(Strings.UCase(Window10Window10.Props.MainForm), Strings.UCase(trans("Да", false, false, false, false)), false) == 0, NewLateBinding.LateGet(proj, null, "isCLOSING", new object[] {  }, null, null, null))))
				{
					
					
					
					
					// The window is hidden before Exit, so it disappears even while the remaining
					// forms are processing their own closing events.
					Window10Window10.Hide();
					
					
					System.Windows.Forms.Application.Exit();
				}
				else
				{
					
					// A window that is not the main form is never actually closed. The close is
					// cancelled and the form is hidden, so the same instance and its handlers
					// remain usable.
					e.Cancel = true;
					
					
					Window10Window10.Hide();
					
				}
			}
		}
		
		/// <summary>
		/// Setting Handled to true stops the character from reaching the text box. So TextBoxAllow
		/// returning true rejects the key, and returning false lets it through.
		/// </summary>
		public static void
		Window10Text10_KeyPressNado(object sender, System.Windows.Forms.KeyPressEventArgs e)
		{
			e.Handled = TextBoxAllow(sender, e);
		}
		
		/// <summary>
		/// Opens a clicked link only when DaOrNet accepts InternetLink. Otherwise the click is
		/// ignored here.
		/// </summary>
		public static void
		Window10Rich_document10_LinkClickedNado(object sender, System.Windows.Forms.LinkClickedEventArgs e)
		{
			
			if (DaOrNet(Window10Rich_document10.Props.InternetLink))
			{
				// The text of the clicked link is passed unchanged to GoInternetLink.
				Window10Rich_document10.Props.GoInternetLink(e.LinkText);
			}
		}
		
		/// <summary>
		/// Same logic as the main window's disposal handler, keyed on the second form's own
		/// MainForm value.
		/// </summary>
		public static void
		_Useful_objects0_Useful_objects0_DisposedEnd(object sender, EventArgs e)
		{
			if (DaOrNet(_Useful_objects0_Useful_objects0.Props.MainForm))
			{
				NewLateBinding.LateSet(proj, null, "isCLOSING", new object[] { true }, null, null);
				System.Windows.Forms.Application.Exit();
			}
		}
		
		/// <summary>
		/// Closing handler for the second form. It follows the same refuse, exit or hide order as
		/// the main window, but reads the helper form's ForbidClose and MainForm.
		/// </summary>
		public static void
		_Useful_objects0_Useful_objects0_FormClosingNado(object sender, System.Windows.Forms.FormClosingEventArgs e)
		{
			
			// ForbidClose on the helper form cancels every close of that form, including one
			// raised by Application.Exit.
			if (DaOrNet(_Useful_objects0_Useful_objects0.Props.ForbidClose))
			{
				e.Cancel = true;
			}
			else
			{
				// The helper form exits the application only if its MainForm matches or
				// proj.isCLOSING is already set.
				if (Conversions.ToBoolean(Operators.OrObject(Operators.CompareString(Strings.UCase(_Useful_objects0_Useful_objects0.Props.MainForm), Strings.UCase(trans("Да", false, false, false, false)), false) == 0, NewLateBinding.LateGet(proj, null, "isCLOSING", new object[] {  }, null, null, null))))
				{
					
					
					
					
					_Useful_objects0_Useful_objects0.Hide();
					
					
					System.Windows.Forms.Application.Exit();
				}
				else
				{
					
					// Otherwise the close is cancelled and the form is only hidden, keeping its
					// helper objects registered.
					e.Cancel = true;
					
					
					_Useful_objects0_Useful_objects0.Hide();
					
				}
			}
		}
		
		/// <summary>
		/// Runs when the window's Created event is raised after setup. It loads the file named in
		/// the window's Associationpassedfile into the rich text box, choosing between two open
		/// routines based on the extension.
		/// </summary>
		public static void
		Window10Window10_Created(object sender, EventArgs e)
		{
			// During Initial the flag is true, so any Created raised before the flag is cleared
			// does nothing.
			if (RunProj.isINITIALIZATED)
			{
				return;
			}
			
			
			// SobytNado is created with the window's backing object, the event arguments and the
			// event name. Zavershit is called before each return below, but an exception thrown in
			// between skips it.
			var SobytNado = new PropertysSobyt(Window10Window10.MyObj, e, null, "Created");
			
			
			
			
			
			// Objects are found by "form.object" unique names that match the Name values set in
			// Initial, so renaming one there requires changing these strings too.
			var filesProps = NewLateBinding.LateGet(RunProj.GetObjFromUniqName("_Useful objects._Files and paths"), null, "Props", new object[] {  }, null, null, null);
			var windowProps = NewLateBinding.LateGet(RunProj.GetObjFromUniqName("Window1.Window1"), null, "Props", new object[] {  }, null, null, null);
			// Associationpassedfile is passed as a by-ref argument. The copy-back flag of true
			// lets Getextension change it.
			var extensionArgs = new object[] { NewLateBinding.LateGet(windowProps, null, "Associationpassedfile", new object[] {  }, null, null, null) };
			var extensionCopyBack = new bool[] { true };
			var extension = NewLateBinding.LateGet(filesProps, null, "Getextension", extensionArgs, null, null, extensionCopyBack);
			// After the call, copy-back reports whether the argument came back by reference. If
			// so, the possibly changed value is written back to the window's
			// Associationpassedfile.
			if (extensionCopyBack[0])
			{
				NewLateBinding.LateSetComplex(windowProps, null, "Associationpassedfile", new object[] { extensionArgs[0] }, null, null, true, true);
			}
			
			// The extension is upper-cased and compared in binary mode with ".RTF", so ".rtf",
			// ".Rtf" and ".RTF" all take the rich-text route. The comparison result is turned into
			// a string before returnBoolean reads it.
			if (returnBoolean(Conversions.ToString(Operators.CompareObjectEqual(Strings.UCase(Conversions.ToString(extension)), Strings.UCase(".rtf"), false))))
			{
				// RTF route: the rich text box's own Openfile is given the path, so the file is
				// loaded through the control rather than read as plain text.
				var richProps = NewLateBinding.LateGet(RunProj.GetObjFromUniqName("Window1.Rich document1"), null, "Props", new object[] {  }, null, null, null);
				var openArgs = new object[] { NewLateBinding.LateGet(windowProps, null, "Associationpassedfile", new object[] {  }, null, null, null) };
				// Only the path argument is eligible for copy-back. A change to it made by
				// Openfile is written back to the window afterwards.
				var openCopyBack = new bool[] { true };
				NewLateBinding.LateCall(richProps, null, "Openfile", openArgs, null, null, openCopyBack, true);
				if (openCopyBack[0])
				{
					NewLateBinding.LateSetComplex(windowProps, null, "Associationpassedfile", new object[] { openArgs[0] }, null, null, true, true);
				}
				// Zavershit runs before the early return, so this route also completes the event
				// record.
				SobytNado.Zavershit();
				return;
			}
			else
			{
				// Any other extension, such as ".txt" or ".ini", goes through the files-and-paths
				// helper's Openfile, whose return value becomes the rich text box's Text.
				var richProps = NewLateBinding.LateGet(RunProj.GetObjFromUniqName("Window1.Rich document1"), null, "Props", new object[] {  }, null, null, null);
				var openFilesProps = NewLateBinding.LateGet(RunProj.GetObjFromUniqName("_Useful objects._Files and paths"), null, "Props", new object[] {  }, null, null, null);
				var openArgs = new object[] { NewLateBinding.LateGet(windowProps, null, "Associationpassedfile", new object[] {  }, null, null, null), "default" };
				// The copy-back flags are true for the path and false for the literal "default",
				// so only the path can be written back.
				var openCopyBack = new bool[] { true, false };
				var fileText = NewLateBinding.LateGet(openFilesProps, null, "Openfile", openArgs, null, null, openCopyBack);
				if (openCopyBack[0])
				{
					NewLateBinding.LateSetComplex(windowProps, null, "Associationpassedfile", new object[] { openArgs[0] }, null, null, true, true);
				}
				// The result of Openfile is assigned as plain Text, replacing the content set
				// during Initial.
				NewLateBinding.LateSetComplex(richProps, null, "Text", new object[] { fileText }, null, null, false, true);
				SobytNado.Zavershit();
				return;
			}
			
		}
		
		/// <summary>
		/// Saves the extension list typed into the text box as the window's association setting,
		/// then shows a confirmation message naming that list.
		/// </summary>
		public static void
		Window10Button10_Click(object sender, EventArgs e)
		{
			// Clicks raised while Initial is still running are ignored.
			if (RunProj.isINITIALIZATED)
			{
				return;
			}
			
			
			// The event record is built on the button's backing object with the event name
			// "Click", and closed by Zavershit at the end.
			var SobytNado = new PropertysSobyt(Window10Button10.MyObj, e, null, "Click");
			
			
			
			
			
			// Copies Text1's current Text into Associatewithextensions on the object found as
			// "Window1.Window1". VB late binding matches member names without regard to case, so
			// this spelling reaches a member named AssociateWithExtensions as well.
			NewLateBinding.LateSetComplex(NewLateBinding.LateGet(RunProj.GetObjFromUniqName("Window1.Window1"), null, "Props", new object[] {  }, null, null, null), null, "Associatewithextensions", new object[] { NewLateBinding.LateGet(NewLateBinding.LateGet(RunProj.GetObjFromUniqName("Window1.Text1"), null, "Props", new object[] {  }, null, null, null), null, "Text", new object[] {  }, null, null, null) }, null, null, false, true);
			
			
			
			// Text1's Text is read again for the message. With the default text the message reads
			// "Done! Now try to open any file with any extension:.txt, .rtf, .ini. It will be
			// started in this program!", with no space after the colon.
			NewLateBinding.LateCall(NewLateBinding.LateGet(RunProj.GetObjFromUniqName("_Useful objects._Show messange"), null, "Props", new object[] {  }, null, null, null), null, "Showmessage", new object[] { "Done! Now try to open any file with any extension:" + NewLateBinding.LateGet(NewLateBinding.LateGet(RunProj.GetObjFromUniqName("Window1.Text1"), null, "Props", new object[] {  }, null, null, null), null, "Text", new object[] {  }, null, null, null) + ". It will be started in this program!", "ok", "default", "" }, null, null, null, true);
			
			
			
			// Completes the event record. The Click path has no early return after the guard, so
			// this is its only exit.
			SobytNado.Zavershit();
			
		}
		
	}
	
}
