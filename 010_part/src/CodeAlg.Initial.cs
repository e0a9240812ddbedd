/*
 * Builds a mail window from static objects: login and password fields, a domain list, six buttons,
 * an internet request object and a web browser, plus a second form that holds ten named objects.
 * The static constructor creates every object through its property. Each property setter detaches
 * the handlers from the old object and attaches them to the new one, so the handlers in CodeAlg.cs
 * always follow the stored instance. Initial then runs in a fixed order: it gives each object a
 * descriptor in MyObj and registers it, places the controls, sets their Props, calls Load and
 * GetAllObjects, clears isINITIALIZATED and raises the Created events. A progress form shows the
 * stage throughout.
 */
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.ComponentModel;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

// The objects of the web-mail client, joined to the handlers of CodeAlg.cs, and Initial, which
// builds its window.
static partial class CodeAlg
{
	/// <summary>
	/// Backing fields for the properties below. The setters move the event handlers, so assigning a
	/// field directly would leave the handlers on the old object and none on the new one.
	/// </summary>
	private static runF _Window10Window10;
	private static runT _Window10TextLogin0;
	private static runT _Window10TextPassword0;
	private static runCB _Window10ComboDomain0;
	private static runB _Window10Button1Submit0;
	private static runB _Window10Button2Cookies0;
	private static runB _Window10Button3Redirect0;
	private static runB _Window10Button4Inbox0;
	private static runB _Window10Button5Letter0;
	private static runB _Window10Button6Loguot0;
	/// <summary>
	/// The request object; its ReceivedResponse event is the only one wired for it.
	/// </summary>
	private static runI _Window10Internet10;
	private static runW _Window10Web_browser10;
	/// <summary>
	/// Doubled underscore because the property that wraps it already starts with one.
	/// </summary>
	private static runF __Useful_objects0_Useful_objects0;

	/// <summary>
	/// Each assignment goes through its property setter, so every object gets its handlers as it is
	/// created.
	/// </summary>
	static CodeAlg()
	{
		// Assigned through the property setter, so FormClosing and Disposed are attached here. The
		// static constructor runs before the first use of any static member, so everything is in
		// place before the body of Initial starts.
		Window10Window10 = new runF();
		Window10TextLogin0 = new runT();
		Window10TextPassword0 = new runT();
		Window10ComboDomain0 = new runCB();
		Window10Button1Submit0 = new runB();
		Window10Button2Cookies0 = new runB();
		Window10Button3Redirect0 = new runB();
		Window10Button4Inbox0 = new runB();
		Window10Button5Letter0 = new runB();
		Window10Button6Loguot0 = new runB();
		Window10Internet10 = new runI();
		Window10Web_browser10 = new runW();
		// The second form's object; it gets the same two form events as the window.
		_Useful_objects0_Useful_objects0 = new runF();
		// Plain auto-properties with no handlers; each string here matches the Poleznie descriptor
		// and the Props.Name that Initial gives the same object.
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
	/// Synchronized on a static setter locks on the type, so two threads cannot interleave
	/// detaching and attaching. Setting null only detaches.
	/// </summary>
	public static runF Window10Window10
	{
		get
		{
			return _Window10Window10;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			if (_Window10Window10 != null)
			{
				// Removal works with a new delegate because delegates compare equal when their
				// target and method match; this keeps a replaced window from still calling the
				// handlers.
				_Window10Window10.FormClosing -= new FormClosingEventHandler(Window10Window10_FormClosingNado);
				_Window10Window10.Disposed -= new EventHandler(Window10Window10_DisposedEnd);
			}
			_Window10Window10 = value;
			if (_Window10Window10 != null)
			{
				_Window10Window10.FormClosing += new FormClosingEventHandler(Window10Window10_FormClosingNado);
				_Window10Window10.Disposed += new EventHandler(Window10Window10_DisposedEnd);
			}
		}
	}

	/// <summary>
	/// Login box; its KeyPress handler follows the instance.
	/// </summary>
	public static runT Window10TextLogin0
	{
		get
		{
			return _Window10TextLogin0;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			if (_Window10TextLogin0 != null)
			{
				_Window10TextLogin0.KeyPress -= new KeyPressEventHandler(Window10TextLogin0_KeyPressNado);
			}
			_Window10TextLogin0 = value;
			if (_Window10TextLogin0 != null)
			{
				_Window10TextLogin0.KeyPress += new KeyPressEventHandler(Window10TextLogin0_KeyPressNado);
			}
		}
	}

	/// <summary>
	/// Password box; it is wired the same way as the login box, with its own KeyPress handler.
	/// </summary>
	public static runT Window10TextPassword0
	{
		get
		{
			return _Window10TextPassword0;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			if (_Window10TextPassword0 != null)
			{
				_Window10TextPassword0.KeyPress -= new KeyPressEventHandler(Window10TextPassword0_KeyPressNado);
			}
			_Window10TextPassword0 = value;
			if (_Window10TextPassword0 != null)
			{
				_Window10TextPassword0.KeyPress += new KeyPressEventHandler(Window10TextPassword0_KeyPressNado);
			}
		}
	}

	/// <summary>
	/// The domain list has no handlers, so its setter only stores the value.
	/// </summary>
	public static runCB Window10ComboDomain0
	{
		get
		{
			return _Window10ComboDomain0;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			_Window10ComboDomain0 = value;
		}
	}

	/// <summary>
	/// Each of the six buttons has one Click handler that moves with the instance in the same way.
	/// </summary>
	public static runB Window10Button1Submit0
	{
		get
		{
			return _Window10Button1Submit0;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			if (_Window10Button1Submit0 != null)
			{
				_Window10Button1Submit0.Click -= new EventHandler(Window10Button1Submit0_Click);
			}
			_Window10Button1Submit0 = value;
			if (_Window10Button1Submit0 != null)
			{
				_Window10Button1Submit0.Click += new EventHandler(Window10Button1Submit0_Click);
			}
		}
	}

	public static runB Window10Button2Cookies0
	{
		get
		{
			return _Window10Button2Cookies0;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			if (_Window10Button2Cookies0 != null)
			{
				_Window10Button2Cookies0.Click -= new EventHandler(Window10Button2Cookies0_Click);
			}
			_Window10Button2Cookies0 = value;
			if (_Window10Button2Cookies0 != null)
			{
				_Window10Button2Cookies0.Click += new EventHandler(Window10Button2Cookies0_Click);
			}
		}
	}

	public static runB Window10Button3Redirect0
	{
		get
		{
			return _Window10Button3Redirect0;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			if (_Window10Button3Redirect0 != null)
			{
				_Window10Button3Redirect0.Click -= new EventHandler(Window10Button3Redirect0_Click);
			}
			_Window10Button3Redirect0 = value;
			if (_Window10Button3Redirect0 != null)
			{
				_Window10Button3Redirect0.Click += new EventHandler(Window10Button3Redirect0_Click);
			}
		}
	}

	public static runB Window10Button4Inbox0
	{
		get
		{
			return _Window10Button4Inbox0;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			if (_Window10Button4Inbox0 != null)
			{
				_Window10Button4Inbox0.Click -= new EventHandler(Window10Button4Inbox0_Click);
			}
			_Window10Button4Inbox0 = value;
			if (_Window10Button4Inbox0 != null)
			{
				_Window10Button4Inbox0.Click += new EventHandler(Window10Button4Inbox0_Click);
			}
		}
	}

	public static runB Window10Button5Letter0
	{
		get
		{
			return _Window10Button5Letter0;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			if (_Window10Button5Letter0 != null)
			{
				_Window10Button5Letter0.Click -= new EventHandler(Window10Button5Letter0_Click);
			}
			_Window10Button5Letter0 = value;
			if (_Window10Button5Letter0 != null)
			{
				_Window10Button5Letter0.Click += new EventHandler(Window10Button5Letter0_Click);
			}
		}
	}

	public static runB Window10Button6Loguot0
	{
		get
		{
			return _Window10Button6Loguot0;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			if (_Window10Button6Loguot0 != null)
			{
				_Window10Button6Loguot0.Click -= new EventHandler(Window10Button6Loguot0_Click);
			}
			_Window10Button6Loguot0 = value;
			if (_Window10Button6Loguot0 != null)
			{
				_Window10Button6Loguot0.Click += new EventHandler(Window10Button6Loguot0_Click);
			}
		}
	}

	/// <summary>
	/// ReceivedResponse is how a finished request reaches the code in CodeAlg.cs; without this
	/// wiring, responses would go unhandled.
	/// </summary>
	public static runI Window10Internet10
	{
		get
		{
			return _Window10Internet10;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			if (_Window10Internet10 != null)
			{
				_Window10Internet10.ReceivedResponse -= new EventHandler(Window10Internet10_Receivedresponse);
			}
			_Window10Internet10 = value;
			if (_Window10Internet10 != null)
			{
				_Window10Internet10.ReceivedResponse += new EventHandler(Window10Internet10_Receivedresponse);
			}
		}
	}

	/// <summary>
	/// NewWindow takes a CancelEventHandler, so its handler can cancel a window the page tries to
	/// open; StatusTextChanged is wired alongside it.
	/// </summary>
	public static runW Window10Web_browser10
	{
		get
		{
			return _Window10Web_browser10;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			if (_Window10Web_browser10 != null)
			{
				_Window10Web_browser10.StatusTextChanged -= new EventHandler(Window10Web_browser10_StatusTextChangedNado);
				_Window10Web_browser10.NewWindow -= new CancelEventHandler(Window10Web_browser10_NewWindowNado);
			}
			_Window10Web_browser10 = value;
			if (_Window10Web_browser10 != null)
			{
				_Window10Web_browser10.StatusTextChanged += new EventHandler(Window10Web_browser10_StatusTextChangedNado);
				_Window10Web_browser10.NewWindow += new CancelEventHandler(Window10Web_browser10_NewWindowNado);
			}
		}
	}

	/// <summary>
	/// The second form gets the same FormClosing and Disposed wiring as the window, through its own
	/// handlers.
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
			if (__Useful_objects0_Useful_objects0 != null)
			{
				__Useful_objects0_Useful_objects0.FormClosing -= new FormClosingEventHandler(_Useful_objects0_Useful_objects0_FormClosingNado);
				__Useful_objects0_Useful_objects0.Disposed -= new EventHandler(_Useful_objects0_Useful_objects0_DisposedEnd);
			}
			__Useful_objects0_Useful_objects0 = value;
			if (__Useful_objects0_Useful_objects0 != null)
			{
				__Useful_objects0_Useful_objects0.FormClosing += new FormClosingEventHandler(_Useful_objects0_Useful_objects0_FormClosingNado);
				__Useful_objects0_Useful_objects0.Disposed += new EventHandler(_Useful_objects0_Useful_objects0_DisposedEnd);
			}
		}
	}

	/// <summary>
	/// Setting these does no wiring; replacing one only swaps the stored object.
	/// </summary>
	public static PoleznieObj _Useful_objects0_Screen0 { get; set; }
	public static PoleznieObj _Useful_objects0_Files_and_paths0 { get; set; }
	public static PoleznieObj _Useful_objects0_Interrupts0 { get; set; }
	public static PoleznieObj _Useful_objects0_System0 { get; set; }
	public static PoleznieObj _Useful_objects0_Registry0 { get; set; }
	public static PoleznieObj _Useful_objects0_Call_event0 { get; set; }
	public static PoleznieObj _Useful_objects0_Text0 { get; set; }
	public static PoleznieObj _Useful_objects0_Show_messange0 { get; set; }
	public static PoleznieObj _Useful_objects0_Date0 { get; set; }
	public static PoleznieObj _Useful_objects0_Advanced_tools0 { get; set; }

	/// <summary>
	/// Builds the window and the useful objects: each object gets its descriptor and joins its
	/// form's MyObjs, the controls go on the window, their properties are set, then Load,
	/// GetAllObjects and the Created events. Handlers that check isINITIALIZATED do nothing until
	/// it is cleared near the end.
	/// </summary>
	public static void Initial()
	{
		// Declared dynamic because the descriptors are of different types (Forms, TextBoks,
		// ComboBoks, Button, Internet, WBrowser, Poleznie). Members such as proj, obj, VBname and
		// MyForm are resolved at run time and fail only when a block executes, not when it
		// compiles.
		dynamic myObj;
		// Held as an object variable so it can be passed by ref to ReDimsO; a member reached
		// through dynamic cannot be passed by ref.
		object myObjs;
		// Stays set through every Props assignment and Load call, and is cleared only after
		// GetAllObjects.
		peremens.RunProj.isINITIALIZATED = true;
		peremens.RunProj.iPathShort = "Pictures";
		// Plain concatenation with no separator added, so pPath must end in a path separator for
		// iPath to name a folder inside it.
		peremens.RunProj.iPath = peremens.RunProj.pPath + peremens.RunProj.iPathShort;
		peremens2.ProgressForm.Label1.Text = "Load...";
		peremens2.ProgressForm.Show();
		// DoEvents lets the progress form paint before the long setup holds the UI thread.
		Application.DoEvents();
		peremens2.ProgressForm.ProgressBarValue = 1;
		// The bar starts at 0 and rises to 25, 45 and 75 after the descriptor, placement and
		// property stages.
		peremens2.ProgressForm.ProgressBar1.Value = 0;

		// The window is its own MyForm and the first of RunProj.f; its controls join its MyObjs.
		Window10Window10.MyObj = new Forms(true, false, true, false);
		myObj = Window10Window10.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = Window10Window10;
		myObj.VBname = "Window10Window10";
		myObj.MyObj.MyForm = Window10Window10.MyObj;
		// The window's descriptor goes into the last slot of RunProj.f after ReDims. The second
		// form is added the same way later, so the window stays ahead of it.
		peremens.ReDims(ref peremens.RunProj.f, 0, 0);
		peremens.RunProj.f[peremens.RunProj.f.Length - 1] = (Forms)myObj;
		// Copy out, resize and write back. The cast to object[] throws if ReDimsO leaves anything
		// else in the variable. The new last slot then receives this descriptor, so MyObjs keeps
		// the order in which the blocks run.
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		// Every control repeats the same steps: make the descriptor, fill proj, obj and VBname,
		// point MyForm at the window's descriptor and append it to the window's MyObjs. The
		// window's list ends up as window, login, password, domain list, six buttons, internet
		// object, browser.
		Window10TextLogin0.MyObj = new TextBoks(true, true, false);
		myObj = Window10TextLogin0.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = Window10TextLogin0;
		myObj.VBname = "Window10TextLogin0";
		myObj.MyObj.MyForm = Window10Window10.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		Window10TextPassword0.MyObj = new TextBoks(true, true, false);
		myObj = Window10TextPassword0.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = Window10TextPassword0;
		myObj.VBname = "Window10TextPassword0";
		myObj.MyObj.MyForm = Window10Window10.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		// The domain list gets a ComboBoks descriptor and joins the same window list.
		Window10ComboDomain0.MyObj = new ComboBoks(true, true, false);
		myObj = Window10ComboDomain0.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = Window10ComboDomain0;
		myObj.VBname = "Window10ComboDomain0";
		myObj.MyObj.MyForm = Window10Window10.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		// Button here is the program's own descriptor type: a type in the global namespace wins
		// over the Windows Forms Button brought in by the using directive, and this constructor
		// takes three bools.
		Window10Button1Submit0.MyObj = new Button(true, true, false);
		myObj = Window10Button1Submit0.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = Window10Button1Submit0;
		myObj.VBname = "Window10Button1Submit0";
		myObj.MyObj.MyForm = Window10Window10.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		Window10Button2Cookies0.MyObj = new Button(true, true, false);
		myObj = Window10Button2Cookies0.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = Window10Button2Cookies0;
		myObj.VBname = "Window10Button2Cookies0";
		myObj.MyObj.MyForm = Window10Window10.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		Window10Button3Redirect0.MyObj = new Button(true, true, false);
		myObj = Window10Button3Redirect0.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = Window10Button3Redirect0;
		myObj.VBname = "Window10Button3Redirect0";
		myObj.MyObj.MyForm = Window10Window10.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		Window10Button4Inbox0.MyObj = new Button(true, true, false);
		myObj = Window10Button4Inbox0.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = Window10Button4Inbox0;
		myObj.VBname = "Window10Button4Inbox0";
		myObj.MyObj.MyForm = Window10Window10.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		Window10Button5Letter0.MyObj = new Button(true, true, false);
		myObj = Window10Button5Letter0.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = Window10Button5Letter0;
		myObj.VBname = "Window10Button5Letter0";
		myObj.MyObj.MyForm = Window10Window10.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		Window10Button6Loguot0.MyObj = new Button(true, true, false);
		myObj = Window10Button6Loguot0.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = Window10Button6Loguot0;
		myObj.VBname = "Window10Button6Loguot0";
		myObj.MyObj.MyForm = Window10Window10.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		// The request object's descriptor also joins the window's MyObjs, though the object is not
		// a visible input.
		Window10Internet10.MyObj = new Internet(true, true, false);
		myObj = Window10Internet10.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = Window10Internet10;
		myObj.VBname = "Window10Internet10";
		myObj.MyObj.MyForm = Window10Window10.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		// Last descriptor on the window; the browser becomes the final entry of the window's
		// MyObjs.
		Window10Web_browser10.MyObj = new WBrowser(true, true, false);
		myObj = Window10Web_browser10.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = Window10Web_browser10;
		myObj.VBname = "Window10Web_browser10";
		myObj.MyObj.MyForm = Window10Window10.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		// The second form holds only the useful objects.
		_Useful_objects0_Useful_objects0.MyObj = new Forms(true, false, true, false);
		// Like the window, this form is its own MyForm and goes into RunProj.f, after the window.
		myObj = _Useful_objects0_Useful_objects0.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = _Useful_objects0_Useful_objects0;
		myObj.VBname = "_Useful_objects0_Useful_objects0";
		myObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj;
		peremens.ReDims(ref peremens.RunProj.f, 0, 0);
		peremens.RunProj.f[peremens.RunProj.f.Length - 1] = (Forms)myObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		// The ten Poleznie descriptors point MyForm at the second form, so they join its MyObjs
		// and not the window's. That list ends with eleven entries: the form, then the ten objects
		// in the order below.
		_Useful_objects0_Screen0.MyObj = new Poleznie("_Screen");
		myObj = _Useful_objects0_Screen0.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = _Useful_objects0_Screen0;
		myObj.VBname = "_Useful_objects0_Screen0";
		myObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		_Useful_objects0_Files_and_paths0.MyObj = new Poleznie("_Files and paths");
		myObj = _Useful_objects0_Files_and_paths0.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = _Useful_objects0_Files_and_paths0;
		myObj.VBname = "_Useful_objects0_Files_and_paths0";
		myObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		_Useful_objects0_Interrupts0.MyObj = new Poleznie("_Interrupts");
		myObj = _Useful_objects0_Interrupts0.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = _Useful_objects0_Interrupts0;
		myObj.VBname = "_Useful_objects0_Interrupts0";
		myObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		_Useful_objects0_System0.MyObj = new Poleznie("_System");
		myObj = _Useful_objects0_System0.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = _Useful_objects0_System0;
		myObj.VBname = "_Useful_objects0_System0";
		myObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		_Useful_objects0_Registry0.MyObj = new Poleznie("_Registry");
		myObj = _Useful_objects0_Registry0.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = _Useful_objects0_Registry0;
		myObj.VBname = "_Useful_objects0_Registry0";
		myObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		_Useful_objects0_Call_event0.MyObj = new Poleznie("_Call event");
		myObj = _Useful_objects0_Call_event0.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = _Useful_objects0_Call_event0;
		myObj.VBname = "_Useful_objects0_Call_event0";
		myObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		_Useful_objects0_Text0.MyObj = new Poleznie("_Text");
		myObj = _Useful_objects0_Text0.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = _Useful_objects0_Text0;
		myObj.VBname = "_Useful_objects0_Text0";
		myObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		_Useful_objects0_Show_messange0.MyObj = new Poleznie("_Show messange");
		myObj = _Useful_objects0_Show_messange0.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = _Useful_objects0_Show_messange0;
		myObj.VBname = "_Useful_objects0_Show_messange0";
		myObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		_Useful_objects0_Date0.MyObj = new Poleznie("_Date");
		myObj = _Useful_objects0_Date0.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = _Useful_objects0_Date0;
		myObj.VBname = "_Useful_objects0_Date0";
		myObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;

		_Useful_objects0_Advanced_tools0.MyObj = new Poleznie("_Advanced tools");
		myObj = _Useful_objects0_Advanced_tools0.MyObj;
		myObj.proj = peremens2.proj;
		myObj.obj = _Useful_objects0_Advanced_tools0;
		myObj.VBname = "_Useful_objects0_Advanced_tools0";
		myObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj;
		myObjs = myObj.MyForm.MyObjs;
		peremens.ReDimsO(ref myObjs, 0, 0);
		myObj.MyForm.MyObjs = (object[])myObjs;
		myObj.MyForm.MyObjs[myObj.MyForm.MyObjs.Length - 1] = myObj;
		// Every descriptor now exists and is registered.
		peremens2.ProgressForm.ProgressBar1.Value = 25;

		// Only the window's eleven controls are added to a control collection; the second form's
		// objects are never placed on a form here.
		Window10Window10.Controls.Add(Window10TextLogin0);
		Window10Window10.Controls.Add(Window10TextPassword0);
		Window10Window10.Controls.Add(Window10ComboDomain0);
		Window10Window10.Controls.Add(Window10Button1Submit0);
		Window10Window10.Controls.Add(Window10Button2Cookies0);
		Window10Window10.Controls.Add(Window10Button3Redirect0);
		Window10Window10.Controls.Add(Window10Button4Inbox0);
		Window10Window10.Controls.Add(Window10Button5Letter0);
		Window10Window10.Controls.Add(Window10Button6Loguot0);
		Window10Window10.Controls.Add(Window10Internet10);
		Window10Window10.Controls.Add(Window10Web_browser10);
		// Each BringToFront puts its control on top, so running them in Add order leaves the
		// browser topmost and the login box lowest wherever controls overlap.
		Window10TextLogin0.BringToFront();
		Window10TextPassword0.BringToFront();
		Window10ComboDomain0.BringToFront();
		Window10Button1Submit0.BringToFront();
		Window10Button2Cookies0.BringToFront();
		Window10Button3Redirect0.BringToFront();
		Window10Button4Inbox0.BringToFront();
		Window10Button5Letter0.BringToFront();
		Window10Button6Loguot0.BringToFront();
		Window10Internet10.BringToFront();
		Window10Web_browser10.BringToFront();
		peremens2.ProgressForm.ProgressBar1.Value = 45;

		// Every design value passes through perevesti with true before use. The numeric ones then
		// go through Conversions.ToInteger, which throws InvalidCastException if the result is not
		// numeric text.
		Window10Window10.Props.Name = peremens.perevesti("Window1", true);
		Window10Window10.Props.Text = peremens.perevesti("Mail", true);
		Window10Window10.Props.MainForm = peremens.perevesti("Yes", true);
		Window10Window10.Props.ForbidClose = peremens.perevesti("No", true);
		Window10Window10.Props.FormBorderStyle = peremens.perevesti("Normal", true);
		Window10Window10.Props.StartPosition = peremens.perevesti("Center screen", true);
		// StatusTemp is the only window setting assigned directly, without perevesti.
		Window10Window10.StatusTemp = "Normal";
		Window10Window10.Props.X = Conversions.ToInteger(peremens.perevesti("0", true));
		Window10Window10.Props.Y = Conversions.ToInteger(peremens.perevesti("0", true));
		// The window is 500 by 400. The browser below is sized to exactly these values.
		Window10Window10.Props.Width = Conversions.ToInteger(peremens.perevesti("500", true));
		Window10Window10.Props.Height = Conversions.ToInteger(peremens.perevesti("400", true));
		Window10Window10.Props.Visible = peremens.perevesti("Yes", true);

		Window10TextLogin0.Props.Name = peremens.perevesti("TextLogin", true);
		Window10TextLogin0.Props.AllowInput = peremens.perevesti("All", true);
		// The top row places login at X 8, password at 136 (8 + 120 + 8 gap) and the domain list
		// at 264 (136 + 120 + 8), which ends at 364.
		Window10TextLogin0.Props.X = Conversions.ToInteger(peremens.perevesti("8", true));
		Window10TextLogin0.Props.Y = Conversions.ToInteger(peremens.perevesti("8", true));
		Window10TextLogin0.Props.Width = Conversions.ToInteger(peremens.perevesti("120", true));
		Window10TextLogin0.Props.Height = Conversions.ToInteger(peremens.perevesti("20", true));
		Window10TextLogin0.Props.Visible = peremens.perevesti("Yes", true);

		Window10TextPassword0.Props.Name = peremens.perevesti("TextPassword", true);
		Window10TextPassword0.Props.AllowInput = peremens.perevesti("All", true);
		// The password box shows this character in place of each typed one.
		Window10TextPassword0.Props.PasswordChar = peremens.perevesti("*", true);
		Window10TextPassword0.Props.X = Conversions.ToInteger(peremens.perevesti("136", true));
		Window10TextPassword0.Props.Y = Conversions.ToInteger(peremens.perevesti("8", true));
		Window10TextPassword0.Props.Width = Conversions.ToInteger(peremens.perevesti("120", true));
		Window10TextPassword0.Props.Height = Conversions.ToInteger(peremens.perevesti("20", true));
		Window10TextPassword0.Props.Visible = peremens.perevesti("Yes", true);

		Window10ComboDomain0.Props.Name = peremens.perevesti("ComboDomain", true);
		// Items is one string with CR LF between entries, four in all; Text preselects the first
		// of them.
		Window10ComboDomain0.Props.Items = peremens.perevesti("mail.ru\r\ninbox.ru\r\nbk.ru\r\nlist.ru", true);
		Window10ComboDomain0.Props.Text = peremens.perevesti("mail.ru", true);
		Window10ComboDomain0.Props.X = Conversions.ToInteger(peremens.perevesti("264", true));
		Window10ComboDomain0.Props.Y = Conversions.ToInteger(peremens.perevesti("8", true));
		Window10ComboDomain0.Props.Width = Conversions.ToInteger(peremens.perevesti("100", true));
		Window10ComboDomain0.Props.Height = Conversions.ToInteger(peremens.perevesti("21", true));
		Window10ComboDomain0.Props.Visible = peremens.perevesti("Yes", true);

		Window10Button1Submit0.Props.Name = peremens.perevesti("Button1Submit", true);
		Window10Button1Submit0.Props.Text = peremens.perevesti("Submit", true);
		// Buttons step by 81: a width of 75 plus a gap of 6, giving X 8, 89, 170, 251, 332, 413.
		// The last ends at 488, inside the 500-wide window; the row spans Y 36 to 59.
		Window10Button1Submit0.Props.X = Conversions.ToInteger(peremens.perevesti("8", true));
		Window10Button1Submit0.Props.Y = Conversions.ToInteger(peremens.perevesti("36", true));
		Window10Button1Submit0.Props.Width = Conversions.ToInteger(peremens.perevesti("75", true));
		Window10Button1Submit0.Props.Height = Conversions.ToInteger(peremens.perevesti("23", true));
		Window10Button1Submit0.Props.Visible = peremens.perevesti("Yes", true);

		Window10Button2Cookies0.Props.Name = peremens.perevesti("Button2Cookies", true);
		Window10Button2Cookies0.Props.Text = peremens.perevesti("Cookies", true);
		Window10Button2Cookies0.Props.X = Conversions.ToInteger(peremens.perevesti("89", true));
		Window10Button2Cookies0.Props.Y = Conversions.ToInteger(peremens.perevesti("36", true));
		Window10Button2Cookies0.Props.Width = Conversions.ToInteger(peremens.perevesti("75", true));
		Window10Button2Cookies0.Props.Height = Conversions.ToInteger(peremens.perevesti("23", true));
		Window10Button2Cookies0.Props.Visible = peremens.perevesti("Yes", true);

		Window10Button3Redirect0.Props.Name = peremens.perevesti("Button3Redirect", true);
		Window10Button3Redirect0.Props.Text = peremens.perevesti("Redirect", true);
		Window10Button3Redirect0.Props.X = Conversions.ToInteger(peremens.perevesti("170", true));
		Window10Button3Redirect0.Props.Y = Conversions.ToInteger(peremens.perevesti("36", true));
		Window10Button3Redirect0.Props.Width = Conversions.ToInteger(peremens.perevesti("75", true));
		Window10Button3Redirect0.Props.Height = Conversions.ToInteger(peremens.perevesti("23", true));
		Window10Button3Redirect0.Props.Visible = peremens.perevesti("Yes", true);

		Window10Button4Inbox0.Props.Name = peremens.perevesti("Button4Inbox", true);
		Window10Button4Inbox0.Props.Text = peremens.perevesti("Inbox", true);
		Window10Button4Inbox0.Props.X = Conversions.ToInteger(peremens.perevesti("251", true));
		Window10Button4Inbox0.Props.Y = Conversions.ToInteger(peremens.perevesti("36", true));
		Window10Button4Inbox0.Props.Width = Conversions.ToInteger(peremens.perevesti("75", true));
		Window10Button4Inbox0.Props.Height = Conversions.ToInteger(peremens.perevesti("23", true));
		Window10Button4Inbox0.Props.Visible = peremens.perevesti("Yes", true);

		Window10Button5Letter0.Props.Name = peremens.perevesti("Button5Letter", true);
		Window10Button5Letter0.Props.Text = peremens.perevesti("Letter", true);
		Window10Button5Letter0.Props.X = Conversions.ToInteger(peremens.perevesti("332", true));
		Window10Button5Letter0.Props.Y = Conversions.ToInteger(peremens.perevesti("36", true));
		Window10Button5Letter0.Props.Width = Conversions.ToInteger(peremens.perevesti("75", true));
		Window10Button5Letter0.Props.Height = Conversions.ToInteger(peremens.perevesti("23", true));
		Window10Button5Letter0.Props.Visible = peremens.perevesti("Yes", true);

		Window10Button6Loguot0.Props.Name = peremens.perevesti("Button6Loguot", true);
		Window10Button6Loguot0.Props.Text = peremens.perevesti("Log out", true);
		Window10Button6Loguot0.Props.X = Conversions.ToInteger(peremens.perevesti("413", true));
		Window10Button6Loguot0.Props.Y = Conversions.ToInteger(peremens.perevesti("36", true));
		Window10Button6Loguot0.Props.Width = Conversions.ToInteger(peremens.perevesti("75", true));
		Window10Button6Loguot0.Props.Height = Conversions.ToInteger(peremens.perevesti("23", true));
		Window10Button6Loguot0.Props.Visible = peremens.perevesti("Yes", true);

		// The code follows the redirects itself (Cookies, Redirect), so the object does not.
		Window10Internet10.Props.Name = peremens.perevesti("Internet1", true);
		Window10Internet10.Props.AllowAutoRedirect = peremens.perevesti("No", true);
		// Requests go out as POST with a URL-encoded form content type, so bodies built for it
		// must be name=value pairs joined by &.
		Window10Internet10.Props.Httpmethod = peremens.perevesti("POST", true);
		Window10Internet10.Props.ContentType = peremens.perevesti("application/x-www-form-urlencoded", true);
		// The page encoding and the timeout are passed as strings, unlike the coordinates, which
		// are converted to integers first.
		Window10Internet10.Props.EncodingPage = peremens.perevesti("windows-1251", true);
		Window10Internet10.Props.TimeOut = peremens.perevesti("10000", true);
		// A 10 by 15 spot at X 480, right of the domain list that ends at 364 and inside the
		// 500-wide window.
		Window10Internet10.Props.X = Conversions.ToInteger(peremens.perevesti("480", true));
		Window10Internet10.Props.Y = Conversions.ToInteger(peremens.perevesti("8", true));
		Window10Internet10.Props.Width = Conversions.ToInteger(peremens.perevesti("10", true));
		Window10Internet10.Props.Height = Conversions.ToInteger(peremens.perevesti("15", true));
		Window10Internet10.Props.Visible = peremens.perevesti("Yes", true);

		Window10Web_browser10.Props.Name = peremens.perevesti("Web browser1", true);
		Window10Web_browser10.Props.Anchor = peremens.perevesti("Right_letf_top_bottom", true);
		Window10Web_browser10.Props.OpenNewWindowLink = peremens.perevesti("InCurrentBrowser", true);
		Window10Web_browser10.Props.X = Conversions.ToInteger(peremens.perevesti("0", true));
		// At Y 66 with height 334, the browser ends at 400, the window's Height value, and starts
		// below the button row that ends at 59. Its width of 500 matches the window's Width.
		Window10Web_browser10.Props.Y = Conversions.ToInteger(peremens.perevesti("66", true));
		Window10Web_browser10.Props.Width = Conversions.ToInteger(peremens.perevesti("500", true));
		Window10Web_browser10.Props.Height = Conversions.ToInteger(peremens.perevesti("334", true));
		Window10Web_browser10.Props.Visible = peremens.perevesti("Yes", true);
		// Every control now has its properties set.
		peremens2.ProgressForm.ProgressBar1.Value = 75;

		// The second form and its objects only get names, set directly without perevesti; no Load
		// or RaiseCreate for them follows in this method.
		_Useful_objects0_Useful_objects0.Props.Name = "_Useful objects";
		_Useful_objects0_Screen0.Props.Name = "_Screen";
		_Useful_objects0_Files_and_paths0.Props.Name = "_Files and paths";
		_Useful_objects0_Interrupts0.Props.Name = "_Interrupts";
		_Useful_objects0_System0.Props.Name = "_System";
		_Useful_objects0_Registry0.Props.Name = "_Registry";
		_Useful_objects0_Call_event0.Props.Name = "_Call event";
		_Useful_objects0_Text0.Props.Name = "_Text";
		_Useful_objects0_Show_messange0.Props.Name = "_Show messange";
		_Useful_objects0_Date0.Props.Name = "_Date";
		_Useful_objects0_Advanced_tools0.Props.Name = "_Advanced tools";
		// Load runs only after all Props are set: the window first, then the controls in creation
		// order.
		Window10Window10.Load();
		Window10TextLogin0.Load();
		Window10TextPassword0.Load();
		Window10ComboDomain0.Load();
		Window10Button1Submit0.Load();
		Window10Button2Cookies0.Load();
		Window10Button3Redirect0.Load();
		Window10Button4Inbox0.Load();
		Window10Button5Letter0.Load();
		Window10Button6Loguot0.Load();
		Window10Internet10.Load();
		Window10Web_browser10.Load();
		// Runs once every descriptor is in RunProj.f and its form's MyObjs, and while
		// isINITIALIZATED is still set.
		peremens.RunProj.GetAllObjects();
		// Cleared before the Created events, so their handlers run normally; any event raised
		// before this point is ignored by handlers that check the flag.
		peremens.RunProj.isINITIALIZATED = false;
		// The controls raise Created first, and the window raises it last, after everything on it
		// exists.
		Window10TextLogin0.RaiseCreate();
		Window10TextPassword0.RaiseCreate();
		Window10ComboDomain0.RaiseCreate();
		Window10Button1Submit0.RaiseCreate();
		Window10Button2Cookies0.RaiseCreate();
		Window10Button3Redirect0.RaiseCreate();
		Window10Button4Inbox0.RaiseCreate();
		Window10Button5Letter0.RaiseCreate();
		Window10Button6Loguot0.RaiseCreate();
		Window10Internet10.RaiseCreate();
		Window10Web_browser10.RaiseCreate();
		Window10Window10.RaiseCreate();
		// The progress form is hidden only after every Created handler has returned.
		peremens2.ProgressForm.Hide();
	}
}
