/*
 * Builds and runs a small window. It has a main form with a label, a text box and a button, plus a
 * second form that holds ten PoleznieObj helper objects. The static constructor creates every
 * wrapper, and the property setters attach or detach the event handlers as each wrapper is
 * assigned. Initial must then run once: it creates each backing MyObj, links it to the project and
 * to its owning form, applies string-valued properties, and finally raises the Created events.
 * While RunProj.isINITIALIZATED is true every event handler returns at once, so user logic only
 * starts after Initial clears that flag. Pressing Enter in the text box, or clicking the button,
 * passes an expression built from the text box contents to runAlgoritm2 on the object named
 * "_Useful objects._Advanced tools".
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

/// <summary>
/// As a VB standard module this type holds only static members, and VB code can reach them without
/// naming the class. Each form, control and helper object used by the window lives in one static
/// field here, and all code shares it through the matching property.
/// </summary>
[StandardModule]
internal sealed class CodeAlg
{
	/// <summary>
	/// Runs once, before the first use of any CodeAlg member, so every wrapper already exists when
	/// Initial runs. Each assignment goes through a property, not a field, so the setters below
	/// hook up the event handlers at this point.
	/// </summary>
	static CodeAlg()
	{
		// Assigning through the property makes its setter subscribe
		// Window10Window10_FormClosingNado and Window10Window10_DisposedEnd to this new form.
		CodeAlg.Window10Window10 = new runF();
		// The label setter only stores the value, so no handler is attached to the label.
		CodeAlg.Window10Label10 = new runLb();
		// The text box setter subscribes Window10Text10_Keydown, which lets Enter trigger the same
		// work as the button.
		CodeAlg.Window10Text10 = new runT();
		// The button setter subscribes Window10Button10_Created and Window10Button10_Click. The
		// Created one matters because it runs a first calculation as soon as Initial raises
		// Created.
		CodeAlg.Window10Button10 = new runB();
		// The second form uses the same runF type as the main window. Its setter wires it to its
		// own pair of closing and disposal handlers, which read this form's Props rather than the
		// main window's.
		CodeAlg._Useful_objects0_Useful_objects0 = new runF();
		// Each string given to a PoleznieObj equals the Props.Name that Initial assigns later and
		// the Poleznie name created for it. The last one, "_Advanced tools", is also part of the
		// unique name that Window10Button10_Click looks up, so these strings must change together.
		CodeAlg._Useful_objects0_Screen0 = new PoleznieObj("_Screen");
		CodeAlg._Useful_objects0_Files_and_paths0 = new PoleznieObj("_Files and paths");
		CodeAlg._Useful_objects0_Interrupts0 = new PoleznieObj("_Interrupts");
		CodeAlg._Useful_objects0_System0 = new PoleznieObj("_System");
		CodeAlg._Useful_objects0_Registry0 = new PoleznieObj("_Registry");
		CodeAlg._Useful_objects0_Call_event0 = new PoleznieObj("_Call event");
		CodeAlg._Useful_objects0_Text0 = new PoleznieObj("_Text");
		CodeAlg._Useful_objects0_Show_messange0 = new PoleznieObj("_Show messange");
		CodeAlg._Useful_objects0_Date0 = new PoleznieObj("_Date");
		CodeAlg._Useful_objects0_Advanced_tools0 = new PoleznieObj("_Advanced tools");
	}

	/// <summary>
	/// The getter returns the backing field. The setter moves both handlers from the old form to
	/// the new one, so at any time only the stored form reports to the static handlers. Assigning
	/// null just unhooks the old form and leaves the field null.
	/// </summary>
	public static runF Window10Window10
	{
		get
		{
			return CodeAlg._Window10Window10;
		}
		// On a static member, Synchronized locks on the type itself. Two threads replacing forms
		// therefore cannot interleave the detach, store and attach steps and leave a handler on
		// the wrong form.
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			// Unhooking first stops a replaced form from still calling the static handlers. It
			// also means that assigning the same form twice leaves each handler subscribed exactly
			// once, not twice.
			if (CodeAlg._Window10Window10 != null)
			{
				CodeAlg._Window10Window10.FormClosing -= new FormClosingEventHandler(CodeAlg.Window10Window10_FormClosingNado);
				CodeAlg._Window10Window10.Disposed -= new EventHandler(CodeAlg.Window10Window10_DisposedEnd);
			}
			// The field is stored between the two null checks, so the second check tests the new
			// value.
			CodeAlg._Window10Window10 = value;
			if (CodeAlg._Window10Window10 != null)
			{
				CodeAlg._Window10Window10.FormClosing += new FormClosingEventHandler(CodeAlg.Window10Window10_FormClosingNado);
				CodeAlg._Window10Window10.Disposed += new EventHandler(CodeAlg.Window10Window10_DisposedEnd);
			}
		}
	}

	/// <summary>
	/// The label raises no events that this module handles, so its setter only stores the value.
	/// </summary>
	public static runLb Window10Label10
	{
		get
		{
			return CodeAlg._Window10Label10;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			CodeAlg._Window10Label10 = value;
		}
	}

	/// <summary>
	/// Same detach, store and attach pattern as the window property, for the text box's KeyDown
	/// event only.
	/// </summary>
	public static runT Window10Text10
	{
		get
		{
			return CodeAlg._Window10Text10;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			if (CodeAlg._Window10Text10 != null)
			{
				CodeAlg._Window10Text10.KeyDown -= new KeyEventHandler(CodeAlg.Window10Text10_Keydown);
			}
			CodeAlg._Window10Text10 = value;
			if (CodeAlg._Window10Text10 != null)
			{
				CodeAlg._Window10Text10.KeyDown += new KeyEventHandler(CodeAlg.Window10Text10_Keydown);
			}
		}
	}

	/// <summary>
	/// Handles two events: Created, through the MyEvents.CreatedEventHandler delegate, and the
	/// standard Click. Both are moved together, so a replaced button never keeps just one of them.
	/// </summary>
	public static runB Window10Button10
	{
		get
		{
			return CodeAlg._Window10Button10;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		set
		{
			if (CodeAlg._Window10Button10 != null)
			{
				CodeAlg._Window10Button10.Created -= new MyEvents.CreatedEventHandler(CodeAlg.Window10Button10_Created);
				CodeAlg._Window10Button10.Click -= new EventHandler(CodeAlg.Window10Button10_Click);
			}
			CodeAlg._Window10Button10 = value;
			if (CodeAlg._Window10Button10 != null)
			{
				CodeAlg._Window10Button10.Created += new MyEvents.CreatedEventHandler(CodeAlg.Window10Button10_Created);
				CodeAlg._Window10Button10.Click += new EventHandler(CodeAlg.Window10Button10_Click);
			}
		}
	}

	/// <summary>
	/// Mirrors the Window10Window10 property for the second form. Its handlers are separate
	/// methods, so each form's closing logic reads its own Props.
	/// </summary>
	public static runF _Useful_objects0_Useful_objects0
    {
        get
        {
            return CodeAlg.__Useful_objects0_Useful_objects0;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            if (CodeAlg.__Useful_objects0_Useful_objects0 != null)
            {
                CodeAlg.__Useful_objects0_Useful_objects0.FormClosing -= new FormClosingEventHandler(CodeAlg._Useful_objects0_Useful_objects0_FormClosingNado);
                CodeAlg.__Useful_objects0_Useful_objects0.Disposed -= new EventHandler(CodeAlg._Useful_objects0_Useful_objects0_DisposedEnd);
            }
            CodeAlg.__Useful_objects0_Useful_objects0 = value;
            if (CodeAlg.__Useful_objects0_Useful_objects0 != null)
            {
                CodeAlg.__Useful_objects0_Useful_objects0.FormClosing += new FormClosingEventHandler(CodeAlg._Useful_objects0_Useful_objects0_FormClosingNado);
                CodeAlg.__Useful_objects0_Useful_objects0.Disposed += new EventHandler(CodeAlg._Useful_objects0_Useful_objects0_DisposedEnd);
            }
        }
    }

	/// <summary>
	/// The ten helper properties are plain stores. None of them subscribes to events, and they all
	/// share the type-level lock through Synchronized.
	/// </summary>
	public static PoleznieObj _Useful_objects0_Screen0
    {
        get
        {
            return CodeAlg.__Useful_objects0_Screen0;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            CodeAlg.__Useful_objects0_Screen0 = value;
        }
    }

	public static PoleznieObj _Useful_objects0_Files_and_paths0
    {
        get
        {
            return CodeAlg.__Useful_objects0_Files_and_paths0;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            CodeAlg.__Useful_objects0_Files_and_paths0 = value;
        }
    }

	public static PoleznieObj _Useful_objects0_Interrupts0
    {
        get
        {
            return CodeAlg.__Useful_objects0_Interrupts0;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            CodeAlg.__Useful_objects0_Interrupts0 = value;
        }
    }

	public static PoleznieObj _Useful_objects0_System0
    {
        get
        {
            return CodeAlg.__Useful_objects0_System0;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            CodeAlg.__Useful_objects0_System0 = value;
        }
    }

	public static PoleznieObj _Useful_objects0_Registry0
    {
        get
        {
            return CodeAlg.__Useful_objects0_Registry0;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            CodeAlg.__Useful_objects0_Registry0 = value;
        }
    }

	public static PoleznieObj _Useful_objects0_Call_event0
    {
        get
        {
            return CodeAlg.__Useful_objects0_Call_event0;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            CodeAlg.__Useful_objects0_Call_event0 = value;
        }
    }

	public static PoleznieObj _Useful_objects0_Text0
    {
        get
        {
            return CodeAlg.__Useful_objects0_Text0;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            CodeAlg.__Useful_objects0_Text0 = value;
        }
    }

	public static PoleznieObj _Useful_objects0_Show_messange0
    {
        get
        {
            return CodeAlg.__Useful_objects0_Show_messange0;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            CodeAlg.__Useful_objects0_Show_messange0 = value;
        }
    }

	public static PoleznieObj _Useful_objects0_Date0
    {
        get
        {
            return CodeAlg.__Useful_objects0_Date0;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            CodeAlg.__Useful_objects0_Date0 = value;
        }
    }

	public static PoleznieObj _Useful_objects0_Advanced_tools0
    {
        get
        {
            return CodeAlg.__Useful_objects0_Advanced_tools0;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            CodeAlg.__Useful_objects0_Advanced_tools0 = value;
        }
    }

	/// <summary>
	/// AccessedThroughProperty ties each field to its property. Code should always write through
	/// the property, because writing the field directly would skip the handler wiring in the
	/// setter.
	/// </summary>
	[AccessedThroughProperty("Window10Window10")]
	private static runF _Window10Window10;

	[AccessedThroughProperty("Window10Label10")]
	private static runLb _Window10Label10;

	[AccessedThroughProperty("Window10Text10")]
	private static runT _Window10Text10;

	[AccessedThroughProperty("Window10Button10")]
	private static runB _Window10Button10;

	/// <summary>
	/// The double underscore comes from prefixing the property name, which itself starts with an
	/// underscore.
	/// </summary>
	[AccessedThroughProperty("_Useful_objects0_Useful_objects0")]
	private static runF __Useful_objects0_Useful_objects0;

	[AccessedThroughProperty("_Useful_objects0_Screen0")]
	private static PoleznieObj __Useful_objects0_Screen0;

	[AccessedThroughProperty("_Useful_objects0_Files_and_paths0")]
	private static PoleznieObj __Useful_objects0_Files_and_paths0;

	[AccessedThroughProperty("_Useful_objects0_Interrupts0")]
	private static PoleznieObj __Useful_objects0_Interrupts0;

	[AccessedThroughProperty("_Useful_objects0_System0")]
	private static PoleznieObj __Useful_objects0_System0;

	[AccessedThroughProperty("_Useful_objects0_Registry0")]
	private static PoleznieObj __Useful_objects0_Registry0;

	[AccessedThroughProperty("_Useful_objects0_Call_event0")]
	private static PoleznieObj __Useful_objects0_Call_event0;

	[AccessedThroughProperty("_Useful_objects0_Text0")]
	private static PoleznieObj __Useful_objects0_Text0;

	[AccessedThroughProperty("_Useful_objects0_Show_messange0")]
	private static PoleznieObj __Useful_objects0_Show_messange0;

	[AccessedThroughProperty("_Useful_objects0_Date0")]
	private static PoleznieObj __Useful_objects0_Date0;

	[AccessedThroughProperty("_Useful_objects0_Advanced_tools0")]
	private static PoleznieObj __Useful_objects0_Advanced_tools0;

	/// <summary>
	/// Sets up the whole window in a fixed order: create and link every backing object, add the
	/// controls, apply properties, set names, load, collect objects, and raise Created. It shows
	/// ProgressForm and calls Application.DoEvents, so it belongs on the thread that owns these
	/// forms. It assumes the static constructor has already filled every property.
	/// </summary>
	public static void Initial()
	{
		// Scratch variables reused for each object in turn. myObjs holds the owning form's MyObjs
		// array while it is being extended.
		object myObj;
		object myObjs;
		// Raising this flag makes Keydown, Click and Created return without doing anything while
		// setup fires events. It is cleared near the end, before RaiseCreate.
		peremens.RunProj.isINITIALIZATED = true;
		peremens.RunProj.iPathShort = "\\Рисунки";
		// Plain string concatenation. The short path already begins with a backslash, so pPath is
		// joined to it without adding a separator.
		peremens.RunProj.iPath = peremens.RunProj.pPath + peremens.RunProj.iPathShort;
		peremens2.ProgressForm.Label1.Text = "Load...";
		// The progress form is shown and DoEvents is called so it can paint before the long,
		// synchronous setup below holds the message loop.
		peremens2.ProgressForm.Show();
		Application.DoEvents();
		// ProgressBarValue is a property of the progress form, separate from ProgressBar1.Value.
		// The bar itself starts at 0 and is raised step by step, up to 96, before the form is
		// hidden.
		peremens2.ProgressForm.ProgressBarValue = 1;
		peremens2.ProgressForm.ProgressBar1.Value = 0;

		// Every object gets the same block of steps in order. First its backing MyObj is created,
		// then proj, obj and VBname are set on it, then its owning form is recorded, and finally
		// it is appended to that form's MyObjs array. All the late-bound calls here resolve by
		// member name at run time, so a misspelled name only fails when this line runs.
		CodeAlg.Window10Window10.MyObj = new Forms(true, false, true, false);
		        // Gives the backing object a reference to the shared project object.
		        NewLateBinding.LateSet(CodeAlg.Window10Window10.MyObj, null, "proj", new object[]
		                               {
		                               	peremens2.proj
		                               }, null, null);
		// Stores the wrapper as obj on its own backing object, so code holding only the backing
		// object can reach the wrapper.
		NewLateBinding.LateSet(CodeAlg.Window10Window10.MyObj, null, "obj", new object[]
		                       {
		                       	CodeAlg.Window10Window10
		                       }, null, null);
		// VBname is the wrapper's property name as text. It must match the property it names.
		NewLateBinding.LateSet(CodeAlg.Window10Window10.MyObj, null, "VBname", new object[]
		                       {
		                       	"Window10Window10"
		                       }, null, null);
		// MyForm is set on whatever the backing object's MyObj member returns. For a form, the
		// value passed is its own MyObj, so a form counts as its own owner.
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg.Window10Window10.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[]
		                              {
		                              	CodeAlg.Window10Window10.MyObj
		                              }, null, null, false, true);
		// Only forms are added to RunProj.f, which gets two entries in this method. The next line
		// writes the last slot, so it relies on ReDims leaving room at the end of the array.
		peremens.ReDims(ref peremens.RunProj.f, 0, 0);
		peremens.RunProj.f[peremens.RunProj.f.Length - 1] = (Forms)CodeAlg.Window10Window10.MyObj;
		myObj = CodeAlg.Window10Window10.MyObj;
		// Reads the owning form's MyObjs array through late binding, taking MyForm from the
		// backing object itself.
		myObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
		// ReDimsO receives myObjs by reference. If it produces a different array, only the local
		// variable sees the change until the next line writes it back.
		peremens.ReDimsO(ref myObjs, 0, 0);
		// Stores the resized array back into MyForm.MyObjs. Without this step, the indexed write
		// that follows would target the old array held by the form.
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { myObjs }, null, null, true, true);
		// A late-bound indexed set: the arguments hold the index followed by the value, so this
		// sets MyObjs(Length - 1) to the form's own backing object. For example, if the array read
		// back has 3 slots, SubtractObject gives 2 and the object lands at index 2.
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg.Window10Window10.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
		{
			Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(CodeAlg.Window10Window10.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
			CodeAlg.Window10Window10.MyObj
		}, null, null, false, true);

		// The label's owner is Window10Window10.MyObj, so this block only works after the main
		// form's block above has created that object.
		CodeAlg.Window10Label10.MyObj = new Label(true, true, false);
		        NewLateBinding.LateSet(CodeAlg.Window10Label10.MyObj, null, "proj", new object[]
		                               {
		                               	peremens2.proj
		                               }, null, null);
		NewLateBinding.LateSet(CodeAlg.Window10Label10.MyObj, null, "obj", new object[]
		                       {
		                       	CodeAlg.Window10Label10
		                       }, null, null);
		NewLateBinding.LateSet(CodeAlg.Window10Label10.MyObj, null, "VBname", new object[]
		                       {
		                       	"Window10Label10"
		                       }, null, null);
		// Passing the main form's backing object places the label in that form's MyObjs array, not
		// in an array of its own.
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg.Window10Label10.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[]
		                              {
		                              	CodeAlg.Window10Window10.MyObj
		                              }, null, null, false, true);
		myObj = CodeAlg.Window10Label10.MyObj;
		myObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
		peremens.ReDimsO(ref myObjs, 0, 0);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { myObjs }, null, null, true, true);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg.Window10Label10.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
		{
			Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(CodeAlg.Window10Label10.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
			CodeAlg.Window10Label10.MyObj
		}, null, null, false, true);

		// The text box follows the same steps, again with the main form as owner.
		CodeAlg.Window10Text10.MyObj = new TextBoks(true, true, false);
		        NewLateBinding.LateSet(CodeAlg.Window10Text10.MyObj, null, "proj", new object[]
		                               {
		                               	peremens2.proj
		                               }, null, null);
		NewLateBinding.LateSet(CodeAlg.Window10Text10.MyObj, null, "obj", new object[]
		                       {
		                       	CodeAlg.Window10Text10
		                       }, null, null);
		NewLateBinding.LateSet(CodeAlg.Window10Text10.MyObj, null, "VBname", new object[]
		                       {
		                       	"Window10Text10"
		                       }, null, null);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg.Window10Text10.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[]
		                              {
		                              	CodeAlg.Window10Window10.MyObj
		                              }, null, null, false, true);
		myObj = CodeAlg.Window10Text10.MyObj;
		myObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
		peremens.ReDimsO(ref myObjs, 0, 0);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { myObjs }, null, null, true, true);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg.Window10Text10.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
		{
			Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(CodeAlg.Window10Text10.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
			CodeAlg.Window10Text10.MyObj
		}, null, null, false, true);

		// The button block closes the main form's group. After it, that form's MyObjs array holds
		// the form, the label, the text box and the button.
		CodeAlg.Window10Button10.MyObj = new Button(true, true, false);
		        NewLateBinding.LateSet(CodeAlg.Window10Button10.MyObj, null, "proj", new object[]
		                               {
		                               	peremens2.proj
		                               }, null, null);
		NewLateBinding.LateSet(CodeAlg.Window10Button10.MyObj, null, "obj", new object[]
		                       {
		                       	CodeAlg.Window10Button10
		                       }, null, null);
		NewLateBinding.LateSet(CodeAlg.Window10Button10.MyObj, null, "VBname", new object[]
		                       {
		                       	"Window10Button10"
		                       }, null, null);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg.Window10Button10.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[]
		                              {
		                              	CodeAlg.Window10Window10.MyObj
		                              }, null, null, false, true);
		myObj = CodeAlg.Window10Button10.MyObj;
		myObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
		peremens.ReDimsO(ref myObjs, 0, 0);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { myObjs }, null, null, true, true);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg.Window10Button10.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
		{
			Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(CodeAlg.Window10Button10.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
			CodeAlg.Window10Button10.MyObj
		}, null, null, false, true);

		// The second form repeats the main form's steps. It becomes its own MyForm and takes the
		// second slot of RunProj.f.
		CodeAlg._Useful_objects0_Useful_objects0.MyObj = new Forms(true, false, true, false);
		        NewLateBinding.LateSet(CodeAlg._Useful_objects0_Useful_objects0.MyObj, null, "proj", new object[]
		                               {
		                               	peremens2.proj
		                               }, null, null);
		NewLateBinding.LateSet(CodeAlg._Useful_objects0_Useful_objects0.MyObj, null, "obj", new object[]
		                       {
		                       	CodeAlg._Useful_objects0_Useful_objects0
		                       }, null, null);
		NewLateBinding.LateSet(CodeAlg._Useful_objects0_Useful_objects0.MyObj, null, "VBname", new object[]
		                       {
		                       	"_Useful_objects0_Useful_objects0"
		                       }, null, null);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Useful_objects0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[]
		                              {
		                              	CodeAlg._Useful_objects0_Useful_objects0.MyObj
		                              }, null, null, false, true);
		// Grows RunProj.f again, so the second form is written after the main window.
		peremens.ReDims(ref peremens.RunProj.f, 0, 0);
		peremens.RunProj.f[peremens.RunProj.f.Length - 1] = (Forms)CodeAlg._Useful_objects0_Useful_objects0.MyObj;
		myObj = CodeAlg._Useful_objects0_Useful_objects0.MyObj;
		myObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
		peremens.ReDimsO(ref myObjs, 0, 0);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { myObjs }, null, null, true, true);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Useful_objects0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
		{
			Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Useful_objects0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
			CodeAlg._Useful_objects0_Useful_objects0.MyObj
		}, null, null, false, true);
		// Progress values are fixed, not computed. They rise from 0 to 96 as groups of steps
		// finish.
		peremens2.ProgressForm.ProgressBar1.Value = 8;

		// Each helper backing object is a Poleznie built from the same name string its PoleznieObj
		// wrapper received in the static constructor.
		CodeAlg._Useful_objects0_Screen0.MyObj = new Poleznie("_Screen");
        NewLateBinding.LateSet(CodeAlg._Useful_objects0_Screen0.MyObj, null, "proj", new object[]
                               {
                               	peremens2.proj
                               }, null, null);
        NewLateBinding.LateSet(CodeAlg._Useful_objects0_Screen0.MyObj, null, "obj", new object[]
		                       {
		                       	CodeAlg._Useful_objects0_Screen0
		                       }, null, null);
		NewLateBinding.LateSet(CodeAlg._Useful_objects0_Screen0.MyObj, null, "VBname", new object[]
		                       {
		                       	"_Useful_objects0_Screen0"
		                       }, null, null);
		// All ten helpers take the second form's backing object as MyForm. They are appended to
		// that form's MyObjs, not to the main window's.
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Screen0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[]
		                              {
		                              	CodeAlg._Useful_objects0_Useful_objects0.MyObj
		                              }, null, null, false, true);
		myObj = CodeAlg._Useful_objects0_Screen0.MyObj;
		myObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
		peremens.ReDimsO(ref myObjs, 0, 0);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { myObjs }, null, null, true, true);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Screen0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
		{
			Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Screen0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
			CodeAlg._Useful_objects0_Screen0.MyObj
		}, null, null, false, true);

		// Identical steps for the next helper. Only the names differ, and each VBname must equal
		// its property name.
		CodeAlg._Useful_objects0_Files_and_paths0.MyObj = new Poleznie("_Files and paths");
        NewLateBinding.LateSet(CodeAlg._Useful_objects0_Files_and_paths0.MyObj, null, "proj", new object[]
                               {
                               	peremens2.proj
                               }, null, null);
        NewLateBinding.LateSet(CodeAlg._Useful_objects0_Files_and_paths0.MyObj, null, "obj", new object[]
		                       {
		                       	CodeAlg._Useful_objects0_Files_and_paths0
		                       }, null, null);
		NewLateBinding.LateSet(CodeAlg._Useful_objects0_Files_and_paths0.MyObj, null, "VBname", new object[]
		                       {
		                       	"_Useful_objects0_Files_and_paths0"
		                       }, null, null);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Files_and_paths0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[]
		                              {
		                              	CodeAlg._Useful_objects0_Useful_objects0.MyObj
		                              }, null, null, false, true);
		myObj = CodeAlg._Useful_objects0_Files_and_paths0.MyObj;
		myObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
		peremens.ReDimsO(ref myObjs, 0, 0);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { myObjs }, null, null, true, true);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Files_and_paths0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
		{
			Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Files_and_paths0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
			CodeAlg._Useful_objects0_Files_and_paths0.MyObj
		}, null, null, false, true);

		CodeAlg._Useful_objects0_Interrupts0.MyObj = new Poleznie("_Interrupts");
        NewLateBinding.LateSet(CodeAlg._Useful_objects0_Interrupts0.MyObj, null, "proj", new object[]
                               {
                               	peremens2.proj
                               }, null, null);
        NewLateBinding.LateSet(CodeAlg._Useful_objects0_Interrupts0.MyObj, null, "obj", new object[]
		                       {
		                       	CodeAlg._Useful_objects0_Interrupts0
		                       }, null, null);
		NewLateBinding.LateSet(CodeAlg._Useful_objects0_Interrupts0.MyObj, null, "VBname", new object[]
		                       {
		                       	"_Useful_objects0_Interrupts0"
		                       }, null, null);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Interrupts0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[]
		                              {
		                              	CodeAlg._Useful_objects0_Useful_objects0.MyObj
		                              }, null, null, false, true);
		myObj = CodeAlg._Useful_objects0_Interrupts0.MyObj;
		myObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
		peremens.ReDimsO(ref myObjs, 0, 0);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { myObjs }, null, null, true, true);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Interrupts0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
		{
			Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Interrupts0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
			CodeAlg._Useful_objects0_Interrupts0.MyObj
		}, null, null, false, true);

		CodeAlg._Useful_objects0_System0.MyObj = new Poleznie("_System");
        NewLateBinding.LateSet(CodeAlg._Useful_objects0_System0.MyObj, null, "proj", new object[]
                               {
                               	peremens2.proj
                               }, null, null);
        NewLateBinding.LateSet(CodeAlg._Useful_objects0_System0.MyObj, null, "obj", new object[]
		                       {
		                       	CodeAlg._Useful_objects0_System0
		                       }, null, null);
		NewLateBinding.LateSet(CodeAlg._Useful_objects0_System0.MyObj, null, "VBname", new object[]
		                       {
		                       	"_Useful_objects0_System0"
		                       }, null, null);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_System0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[]
		                              {
		                              	CodeAlg._Useful_objects0_Useful_objects0.MyObj
		                              }, null, null, false, true);
		myObj = CodeAlg._Useful_objects0_System0.MyObj;
		myObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
		peremens.ReDimsO(ref myObjs, 0, 0);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { myObjs }, null, null, true, true);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_System0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
		{
			Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(CodeAlg._Useful_objects0_System0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
			CodeAlg._Useful_objects0_System0.MyObj
		}, null, null, false, true);

		// From here on, the remaining helpers follow the same pattern, with the progress bar
		// moving to 16 after this one.
		CodeAlg._Useful_objects0_Registry0.MyObj = new Poleznie("_Registry");
        NewLateBinding.LateSet(CodeAlg._Useful_objects0_Registry0.MyObj, null, "proj", new object[]
                               {
                               	peremens2.proj
                               }, null, null);
        NewLateBinding.LateSet(CodeAlg._Useful_objects0_Registry0.MyObj, null, "obj", new object[]
		                       {
		                       	CodeAlg._Useful_objects0_Registry0
		                       }, null, null);
		NewLateBinding.LateSet(CodeAlg._Useful_objects0_Registry0.MyObj, null, "VBname", new object[]
		                       {
		                       	"_Useful_objects0_Registry0"
		                       }, null, null);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Registry0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[]
		                              {
		                              	CodeAlg._Useful_objects0_Useful_objects0.MyObj
		                              }, null, null, false, true);
		myObj = CodeAlg._Useful_objects0_Registry0.MyObj;
		myObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
		peremens.ReDimsO(ref myObjs, 0, 0);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { myObjs }, null, null, true, true);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Registry0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
		{
			Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Registry0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
			CodeAlg._Useful_objects0_Registry0.MyObj
		}, null, null, false, true);
		peremens2.ProgressForm.ProgressBar1.Value = 16;

		CodeAlg._Useful_objects0_Call_event0.MyObj = new Poleznie("_Call event");
        NewLateBinding.LateSet(CodeAlg._Useful_objects0_Call_event0.MyObj, null, "proj", new object[]
                               {
                               	peremens2.proj
                               }, null, null);
        NewLateBinding.LateSet(CodeAlg._Useful_objects0_Call_event0.MyObj, null, "obj", new object[]
		                       {
		                       	CodeAlg._Useful_objects0_Call_event0
		                       }, null, null);
		NewLateBinding.LateSet(CodeAlg._Useful_objects0_Call_event0.MyObj, null, "VBname", new object[]
		                       {
		                       	"_Useful_objects0_Call_event0"
		                       }, null, null);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Call_event0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[]
		                              {
		                              	CodeAlg._Useful_objects0_Useful_objects0.MyObj
		                              }, null, null, false, true);
		myObj = CodeAlg._Useful_objects0_Call_event0.MyObj;
		myObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
		peremens.ReDimsO(ref myObjs, 0, 0);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { myObjs }, null, null, true, true);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Call_event0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
		{
			Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Call_event0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
			CodeAlg._Useful_objects0_Call_event0.MyObj
		}, null, null, false, true);

		CodeAlg._Useful_objects0_Text0.MyObj = new Poleznie("_Text");
        NewLateBinding.LateSet(CodeAlg._Useful_objects0_Text0.MyObj, null, "proj", new object[]
                               {
                               	peremens2.proj
                               }, null, null);
        NewLateBinding.LateSet(CodeAlg._Useful_objects0_Text0.MyObj, null, "obj", new object[]
		                       {
		                       	CodeAlg._Useful_objects0_Text0
		                       }, null, null);
		NewLateBinding.LateSet(CodeAlg._Useful_objects0_Text0.MyObj, null, "VBname", new object[]
		                       {
		                       	"_Useful_objects0_Text0"
		                       }, null, null);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Text0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[]
		                              {
		                              	CodeAlg._Useful_objects0_Useful_objects0.MyObj
		                              }, null, null, false, true);
		myObj = CodeAlg._Useful_objects0_Text0.MyObj;
		myObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
		peremens.ReDimsO(ref myObjs, 0, 0);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { myObjs }, null, null, true, true);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Text0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
		{
			Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Text0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
			CodeAlg._Useful_objects0_Text0.MyObj
		}, null, null, false, true);

		CodeAlg._Useful_objects0_Show_messange0.MyObj = new Poleznie("_Show messange");
        NewLateBinding.LateSet(CodeAlg._Useful_objects0_Show_messange0.MyObj, null, "proj", new object[]
                               {
                               	peremens2.proj
                               }, null, null);
        NewLateBinding.LateSet(CodeAlg._Useful_objects0_Show_messange0.MyObj, null, "obj", new object[]
		                       {
		                       	CodeAlg._Useful_objects0_Show_messange0
		                       }, null, null);
		NewLateBinding.LateSet(CodeAlg._Useful_objects0_Show_messange0.MyObj, null, "VBname", new object[]
		                       {
		                       	"_Useful_objects0_Show_messange0"
		                       }, null, null);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Show_messange0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[]
		                              {
		                              	CodeAlg._Useful_objects0_Useful_objects0.MyObj
		                              }, null, null, false, true);
		myObj = CodeAlg._Useful_objects0_Show_messange0.MyObj;
		myObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
		peremens.ReDimsO(ref myObjs, 0, 0);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { myObjs }, null, null, true, true);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Show_messange0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
		{
			Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Show_messange0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
			CodeAlg._Useful_objects0_Show_messange0.MyObj
		}, null, null, false, true);

		CodeAlg._Useful_objects0_Date0.MyObj = new Poleznie("_Date");
        NewLateBinding.LateSet(CodeAlg._Useful_objects0_Date0.MyObj, null, "proj", new object[]
                               {
                               	peremens2.proj
                               }, null, null);
        NewLateBinding.LateSet(CodeAlg._Useful_objects0_Date0.MyObj, null, "obj", new object[]
		                       {
		                       	CodeAlg._Useful_objects0_Date0
		                       }, null, null);
		NewLateBinding.LateSet(CodeAlg._Useful_objects0_Date0.MyObj, null, "VBname", new object[]
		                       {
		                       	"_Useful_objects0_Date0"
		                       }, null, null);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Date0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[]
		                              {
		                              	CodeAlg._Useful_objects0_Useful_objects0.MyObj
		                              }, null, null, false, true);
		myObj = CodeAlg._Useful_objects0_Date0.MyObj;
		myObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
		peremens.ReDimsO(ref myObjs, 0, 0);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { myObjs }, null, null, true, true);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Date0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
		{
			Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Date0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
			CodeAlg._Useful_objects0_Date0.MyObj
		}, null, null, false, true);

		// This helper is the one Window10Button10_Click resolves by unique name to run
		// runAlgoritm2. Its creation and naming must stay in step with that lookup.
		CodeAlg._Useful_objects0_Advanced_tools0.MyObj = new Poleznie("_Advanced tools");
        NewLateBinding.LateSet(CodeAlg._Useful_objects0_Advanced_tools0.MyObj, null, "proj", new object[]
                               {
                               	peremens2.proj
                               }, null, null);
        NewLateBinding.LateSet(CodeAlg._Useful_objects0_Advanced_tools0.MyObj, null, "obj", new object[]
		                       {
		                       	CodeAlg._Useful_objects0_Advanced_tools0
		                       }, null, null);
		NewLateBinding.LateSet(CodeAlg._Useful_objects0_Advanced_tools0.MyObj, null, "VBname", new object[]
		                       {
		                       	"_Useful_objects0_Advanced_tools0"
		                       }, null, null);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Advanced_tools0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[]
		                              {
		                              	CodeAlg._Useful_objects0_Useful_objects0.MyObj
		                              }, null, null, false, true);
		myObj = CodeAlg._Useful_objects0_Advanced_tools0.MyObj;
		myObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
		peremens.ReDimsO(ref myObjs, 0, 0);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(myObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { myObjs }, null, null, true, true);
		NewLateBinding.LateSetComplex(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Advanced_tools0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
		{
			Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(CodeAlg._Useful_objects0_Advanced_tools0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
			CodeAlg._Useful_objects0_Advanced_tools0.MyObj
		}, null, null, false, true);
		// Backing objects now exist for all fifteen wrappers. The remaining steps work on the
		// WinForms side and on Props.
		peremens2.ProgressForm.ProgressBar1.Value = 25;
		// Adding the three controls to the main form's Controls collection makes that form their
		// parent. This has to happen before Load and RaiseCreate act on them.
		CodeAlg.Window10Window10.Controls.Add(CodeAlg.Window10Label10);
		CodeAlg.Window10Window10.Controls.Add(CodeAlg.Window10Text10);
		CodeAlg.Window10Window10.Controls.Add(CodeAlg.Window10Button10);
		peremens2.ProgressForm.ProgressBar1.Value = 28;
		peremens2.ProgressForm.ProgressBar1.Value = 31;
		peremens2.ProgressForm.ProgressBar1.Value = 35;
		// BringToFront moves each control to the top in turn. Because the label is moved last, it
		// ends on top of the z-order and the text box sits lowest of the three.
		CodeAlg.Window10Text10.BringToFront();
		CodeAlg.Window10Button10.BringToFront();
		CodeAlg.Window10Label10.BringToFront();
		peremens2.ProgressForm.ProgressBar1.Value = 38;
		peremens2.ProgressForm.ProgressBar1.Value = 41;
		peremens2.ProgressForm.ProgressBar1.Value = 45;
		// Every property value passes through peremens.perevesti as text. Numeric ones are then
		// converted with Conversions.ToInteger, which throws if the returned value is not numeric
		// text.
		CodeAlg.Window10Window10.Props.AutoScrollMinSizeHeight = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Window10.Props.AutoScrollMinSizeWidth = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Window10.Props.AutoScrollPositionX = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Window10.Props.AutoScrollPositionY = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Window10.Props.BackColor = peremens.perevesti("Sys", true);
		CodeAlg.Window10Window10.Props.BackgroundImage = peremens.perevesti("Nothing", true);
		CodeAlg.Window10Window10.Props.BackgroundImageLayout = peremens.perevesti("Tile", true);
		// CancelClose "No" lets Window10Window10_FormClosingNado reach its MainForm test instead
		// of cancelling every close.
		CodeAlg.Window10Window10.Props.CancelClose = peremens.perevesti("No", true);
		CodeAlg.Window10Window10.Props[true] = peremens.perevesti("Nothing", true);
		CodeAlg.Window10Window10.Props.ControlBox = peremens.perevesti("Yes", true);
		CodeAlg.Window10Window10.Props.Cursor = peremens.perevesti("Default", true);
		CodeAlg.Window10Window10.Props.Enabled = peremens.perevesti("Yes", true);
		CodeAlg.Window10Window10.Props.ForeColor = peremens.perevesti("Black", true);
		CodeAlg.Window10Window10.Props.FormBorderStyle = peremens.perevesti("Normal", true);
		CodeAlg.Window10Window10.Props.Icon = peremens.perevesti("Nothing", true);
		CodeAlg.Window10Window10.Props.Index = peremens.perevesti("0", true);
		// Setting MainForm to "Yes" makes this form the one whose disposal or close ends the
		// application in the handlers below. The second form gets no MainForm value in this
		// method.
		CodeAlg.Window10Window10.Props.MainForm = peremens.perevesti("Yes", true);
		CodeAlg.Window10Window10.Props.set_MainMenuStrip(true, peremens.perevesti("Nothing", true));
		// The maximum and minimum height are both 61, the same as Height below, while the width
		// limits run from 0 to 9999.
		CodeAlg.Window10Window10.Props.MaximumHeight = Conversions.ToInteger(peremens.perevesti("61", true));
		CodeAlg.Window10Window10.Props.MaximumWidth = Conversions.ToInteger(peremens.perevesti("9999", true));
		CodeAlg.Window10Window10.Props.MinimumHeight = Conversions.ToInteger(peremens.perevesti("61", true));
		CodeAlg.Window10Window10.Props.MinimumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Window10.Props.Name = peremens.perevesti("Window1", true);
		CodeAlg.Window10Window10.Props.Opacity = Conversions.ToInteger(peremens.perevesti("100", true));
		CodeAlg.Window10Window10.Props.Scroll = peremens.perevesti("No", true);
		CodeAlg.Window10Window10.Props.ShowIcon = peremens.perevesti("Yes", true);
		CodeAlg.Window10Window10.Props.ShowInTaskbar = peremens.perevesti("Yes", true);
		CodeAlg.Window10Window10.Props.ShowInTray = peremens.perevesti("No", true);
		CodeAlg.Window10Window10.Props.StartPosition = peremens.perevesti("Center screen", true);
		CodeAlg.Window10Window10.Props.TabIndex = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Window10.Props.TabStop = peremens.perevesti("Yes", true);
		CodeAlg.Window10Window10.Props.Tag = peremens.perevesti("", true);
		// The window's caption text.
		CodeAlg.Window10Window10.Props.Text = peremens.perevesti("Calculator2", true);
		CodeAlg.Window10Window10.Props.TopMost = peremens.perevesti("No", true);
		CodeAlg.Window10Window10.Props.TransparentcyKey = peremens.perevesti("Nothing", true);
		// StatusTemp is assigned directly as a string, without passing through perevesti.
		CodeAlg.Window10Window10.StatusTemp = "Normal";
		CodeAlg.Window10Window10.Props.X = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Window10.Props.Y = Conversions.ToInteger(peremens.perevesti("0", true));
		// Height and Width are written on both sides of the Visible assignment with the same
		// values, 61 and 285. Either pair therefore leaves the window 285 wide and 61 high.
		CodeAlg.Window10Window10.Props.Height = Conversions.ToInteger(peremens.perevesti("61", true));
		CodeAlg.Window10Window10.Props.Width = Conversions.ToInteger(peremens.perevesti("285", true));
		CodeAlg.Window10Window10.Props.Visible = peremens.perevesti("Yes", true);
		CodeAlg.Window10Window10.Props.Height = Conversions.ToInteger(peremens.perevesti("61", true));
		CodeAlg.Window10Window10.Props.Width = Conversions.ToInteger(peremens.perevesti("285", true));
		peremens2.ProgressForm.ProgressBar1.Value = 48;
		// The label's settings use the same string form as the window's. Its placement is checked
		// against the other controls below.
		CodeAlg.Window10Label10.Props.Anchor = peremens.perevesti("Right_left", true);
		CodeAlg.Window10Label10.Props.AutoEllipsis = peremens.perevesti("Yes", true);
		CodeAlg.Window10Label10.Props.BackColor = peremens.perevesti("Nothing", true);
		CodeAlg.Window10Label10.Props.BackgroundImage = peremens.perevesti("Nothing", true);
		CodeAlg.Window10Label10.Props.BackgroundImageLayout = peremens.perevesti("Tile", true);
		CodeAlg.Window10Label10.Props.BorderStyle = peremens.perevesti("Nothing", true);
		CodeAlg.Window10Label10.Props[true] = peremens.perevesti("Nothing", true);
		CodeAlg.Window10Label10.Props.Cursor = peremens.perevesti("Default", true);
		CodeAlg.Window10Label10.Props.Dock = peremens.perevesti("Nothing", true);
		CodeAlg.Window10Label10.Props.Enabled = peremens.perevesti("Yes", true);
		CodeAlg.Window10Label10.Props.FontBold = peremens.perevesti("No", true);
		CodeAlg.Window10Label10.Props.FontFamily = peremens.perevesti("Microsoft Sans Serif", true);
		CodeAlg.Window10Label10.Props.FontItalic = peremens.perevesti("No", true);
		CodeAlg.Window10Label10.Props.FontSize = Conversions.ToInteger(peremens.perevesti("8", true));
		CodeAlg.Window10Label10.Props.FontStrikeout = peremens.perevesti("No", true);
		CodeAlg.Window10Label10.Props.FontUnderline = peremens.perevesti("No", true);
		CodeAlg.Window10Label10.Props.ForeColor = peremens.perevesti("Black", true);
		CodeAlg.Window10Label10.Props.Image = peremens.perevesti("Nothing", true);
		CodeAlg.Window10Label10.Props.ImageAlign = peremens.perevesti("Center", true);
		CodeAlg.Window10Label10.Props.Index = peremens.perevesti("0", true);
		CodeAlg.Window10Label10.Props.MaximumHeight = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Label10.Props.MaximumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Label10.Props.MinimumHeight = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Label10.Props.MinimumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
		// Props.Name "Label1" combines with the window's name "Window1" into "Window1.Label1".
		// That is the target named in the expression Window10Button10_Click builds.
		CodeAlg.Window10Label10.Props.Name = peremens.perevesti("Label1", true);
		CodeAlg.Window10Label10.Props.PaddingBottom = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Label10.Props.PaddingLeft = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Label10.Props.PaddingRight = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Label10.Props.PaddingTop = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Label10.Props.TabIndex = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Label10.Props.TabStop = peremens.perevesti("Yes", true);
		CodeAlg.Window10Label10.Props.Tag = peremens.perevesti("", true);
		CodeAlg.Window10Label10.Props.Text = peremens.perevesti("Label1", true);
		CodeAlg.Window10Label10.Props.TextAlign = peremens.perevesti("center", true);
		// The label spans x 104 to 277 (104 + 173), inside the 285-wide window. It starts to the
		// right of the button, which ends at x 93 (8 + 85).
		CodeAlg.Window10Label10.Props.X = Conversions.ToInteger(peremens.perevesti("104", true));
		CodeAlg.Window10Label10.Props.Y = Conversions.ToInteger(peremens.perevesti("35", true));
		CodeAlg.Window10Label10.Props.Height = Conversions.ToInteger(peremens.perevesti("18", true));
		CodeAlg.Window10Label10.Props.Width = Conversions.ToInteger(peremens.perevesti("173", true));
		CodeAlg.Window10Label10.Props.Visible = peremens.perevesti("Yes", true);
		CodeAlg.Window10Label10.Props.Height = Conversions.ToInteger(peremens.perevesti("18", true));
		CodeAlg.Window10Label10.Props.Width = Conversions.ToInteger(peremens.perevesti("173", true));
		peremens2.ProgressForm.ProgressBar1.Value = 52;
		// The text box holds the expression to evaluate. Click reads it back through the unique
		// name "Window1.Text1".
		CodeAlg.Window10Text10.Props.Anchor = peremens.perevesti("Right_left", true);
		CodeAlg.Window10Text10.Props.BackColor = peremens.perevesti("White", true);
		CodeAlg.Window10Text10.Props.BorderStyle = peremens.perevesti("3D", true);
		CodeAlg.Window10Text10.Props[true] = peremens.perevesti("Nothing", true);
		CodeAlg.Window10Text10.Props.Dock = peremens.perevesti("Nothing", true);
		CodeAlg.Window10Text10.Props.Enabled = peremens.perevesti("Yes", true);
		CodeAlg.Window10Text10.Props.FontBold = peremens.perevesti("No", true);
		CodeAlg.Window10Text10.Props.FontFamily = peremens.perevesti("Microsoft Sans Serif", true);
		CodeAlg.Window10Text10.Props.FontItalic = peremens.perevesti("No", true);
		CodeAlg.Window10Text10.Props.FontSize = Conversions.ToInteger(peremens.perevesti("8", true));
		CodeAlg.Window10Text10.Props.FontStrikeout = peremens.perevesti("No", true);
		CodeAlg.Window10Text10.Props.FontUnderline = peremens.perevesti("No", true);
		CodeAlg.Window10Text10.Props.ForeColor = peremens.perevesti("Black", true);
		CodeAlg.Window10Text10.Props.HideSelection = peremens.perevesti("No", true);
		CodeAlg.Window10Text10.Props.Index = peremens.perevesti("0", true);
		CodeAlg.Window10Text10.Props.MaximumHeight = Conversions.ToInteger(peremens.perevesti("0", true));
		// MaximumLength is set to 32767, which caps how long an expression typed here can be.
		CodeAlg.Window10Text10.Props.MaximumLength = Conversions.ToInteger(peremens.perevesti("32767", true));
		CodeAlg.Window10Text10.Props.MaximumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Text10.Props.MinimumHeight = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Text10.Props.MinimumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Text10.Props.MultiLine = peremens.perevesti("No", true);
		// "Text1" must stay in step with the "Window1.Text1" lookup in Window10Button10_Click.
		CodeAlg.Window10Text10.Props.Name = peremens.perevesti("Text1", true);
		CodeAlg.Window10Text10.Props.PasswordChar = peremens.perevesti("", true);
		CodeAlg.Window10Text10.Props.ReadOnly = peremens.perevesti("No", true);
		CodeAlg.Window10Text10.Props.ScrollBars = peremens.perevesti("No", true);
		CodeAlg.Window10Text10.Props.SelectedText = peremens.perevesti("", true);
		CodeAlg.Window10Text10.Props.SelectionLength = peremens.perevesti("0", true);
		// The default text is 26 characters long, so selection start 23 falls inside it, just
		// before the 4.
		CodeAlg.Window10Text10.Props.SelectionStart = peremens.perevesti("23", true);
		CodeAlg.Window10Text10.Props.TabIndex = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Text10.Props.TabStop = peremens.perevesti("Yes", true);
		CodeAlg.Window10Text10.Props.Tag = peremens.perevesti("", true);
		// This initial expression is what the Created-triggered click evaluates on start-up,
		// before the user types anything.
		CodeAlg.Window10Text10.Props.Text = peremens.perevesti("((1000+1000) * Radical(4))", true);
		CodeAlg.Window10Text10.Props.TextPosition = peremens.perevesti("On left", true);
		CodeAlg.Window10Text10.Props.WordWrap = peremens.perevesti("Yes", true);
		// The text box spans x 7 to 279 (7 + 272), within the 285-wide window, on a row above the
		// button and label, which start at y 32 and 35.
		CodeAlg.Window10Text10.Props.X = Conversions.ToInteger(peremens.perevesti("7", true));
		CodeAlg.Window10Text10.Props.Y = Conversions.ToInteger(peremens.perevesti("6", true));
		CodeAlg.Window10Text10.Props.Height = Conversions.ToInteger(peremens.perevesti("20", true));
		CodeAlg.Window10Text10.Props.Width = Conversions.ToInteger(peremens.perevesti("272", true));
		CodeAlg.Window10Text10.Props.Visible = peremens.perevesti("Yes", true);
		CodeAlg.Window10Text10.Props.Height = Conversions.ToInteger(peremens.perevesti("20", true));
		CodeAlg.Window10Text10.Props.Width = Conversions.ToInteger(peremens.perevesti("272", true));
		peremens2.ProgressForm.ProgressBar1.Value = 56;
		// The button is anchored to the left and top, unlike the label and text box, which are
		// anchored right and left.
		CodeAlg.Window10Button10.Props.Anchor = peremens.perevesti("Left_top", true);
		CodeAlg.Window10Button10.Props.AutoEllipsis = peremens.perevesti("Yes", true);
		CodeAlg.Window10Button10.Props.BackColor = peremens.perevesti("Nothing", true);
		CodeAlg.Window10Button10.Props.BackgroundImage = peremens.perevesti("Nothing", true);
		CodeAlg.Window10Button10.Props.BackgroundImageLayout = peremens.perevesti("Tile", true);
		CodeAlg.Window10Button10.Props[true] = peremens.perevesti("Nothing", true);
		CodeAlg.Window10Button10.Props.Cursor = peremens.perevesti("Default", true);
		CodeAlg.Window10Button10.Props.Dock = peremens.perevesti("Nothing", true);
		CodeAlg.Window10Button10.Props.Enabled = peremens.perevesti("Yes", true);
		CodeAlg.Window10Button10.Props.FlatStyle = peremens.perevesti("Default", true);
		CodeAlg.Window10Button10.Props.FontBold = peremens.perevesti("No", true);
		CodeAlg.Window10Button10.Props.FontFamily = peremens.perevesti("Microsoft Sans Serif", true);
		CodeAlg.Window10Button10.Props.FontItalic = peremens.perevesti("No", true);
		CodeAlg.Window10Button10.Props.FontSize = Conversions.ToInteger(peremens.perevesti("8", true));
		CodeAlg.Window10Button10.Props.FontStrikeout = peremens.perevesti("No", true);
		CodeAlg.Window10Button10.Props.FontUnderline = peremens.perevesti("No", true);
		CodeAlg.Window10Button10.Props.ForeColor = peremens.perevesti("Black", true);
		CodeAlg.Window10Button10.Props.Image = peremens.perevesti("Nothing", true);
		CodeAlg.Window10Button10.Props.ImageAlign = peremens.perevesti("Center", true);
		CodeAlg.Window10Button10.Props.Index = peremens.perevesti("0", true);
		CodeAlg.Window10Button10.Props.MaximumHeight = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Button10.Props.MaximumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Button10.Props.MinimumHeight = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Button10.Props.MinimumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Button10.Props.Name = peremens.perevesti("Button1", true);
		CodeAlg.Window10Button10.Props.PaddingBottom = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Button10.Props.PaddingLeft = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Button10.Props.PaddingRight = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Button10.Props.PaddingTop = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Button10.Props.TabIndex = Conversions.ToInteger(peremens.perevesti("0", true));
		CodeAlg.Window10Button10.Props.TabStop = peremens.perevesti("Yes", true);
		CodeAlg.Window10Button10.Props.Tag = peremens.perevesti("", true);
		// The caption shown on the button that triggers the calculation.
		CodeAlg.Window10Button10.Props.Text = peremens.perevesti("Calculate ->", true);
		CodeAlg.Window10Button10.Props.TextAlign = peremens.perevesti("center", true);
		CodeAlg.Window10Button10.Props.TextImageRelation = peremens.perevesti("Overlay", true);
		// The button covers x 8 to 93 and y 32 to 55 (32 + 23), which keeps it clear of the text
		// box ending at y 26 (6 + 20).
		CodeAlg.Window10Button10.Props.X = Conversions.ToInteger(peremens.perevesti("8", true));
		CodeAlg.Window10Button10.Props.Y = Conversions.ToInteger(peremens.perevesti("32", true));
		CodeAlg.Window10Button10.Props.Height = Conversions.ToInteger(peremens.perevesti("23", true));
		CodeAlg.Window10Button10.Props.Width = Conversions.ToInteger(peremens.perevesti("85", true));
		CodeAlg.Window10Button10.Props.Visible = peremens.perevesti("Yes", true);
		CodeAlg.Window10Button10.Props.Height = Conversions.ToInteger(peremens.perevesti("23", true));
		CodeAlg.Window10Button10.Props.Width = Conversions.ToInteger(peremens.perevesti("85", true));
		peremens2.ProgressForm.ProgressBar1.Value = 59;
		// The second form's name is set directly, without perevesti. It forms the first part of
		// the unique name "_Useful objects._Advanced tools" that the button click resolves.
		CodeAlg._Useful_objects0_Useful_objects0.Props.Name = "_Useful objects";
		peremens2.ProgressForm.ProgressBar1.Value = 63;
		// Each helper gets as its name the same string it was built with in the static
		// constructor.
		CodeAlg._Useful_objects0_Screen0.Props.Name = "_Screen";
		peremens2.ProgressForm.ProgressBar1.Value = 67;
		CodeAlg._Useful_objects0_Files_and_paths0.Props.Name = "_Files and paths";
		peremens2.ProgressForm.ProgressBar1.Value = 70;
		CodeAlg._Useful_objects0_Interrupts0.Props.Name = "_Interrupts";
		peremens2.ProgressForm.ProgressBar1.Value = 74;
		CodeAlg._Useful_objects0_System0.Props.Name = "_System";
		peremens2.ProgressForm.ProgressBar1.Value = 78;
		CodeAlg._Useful_objects0_Registry0.Props.Name = "_Registry";
		peremens2.ProgressForm.ProgressBar1.Value = 81;
		CodeAlg._Useful_objects0_Call_event0.Props.Name = "_Call event";
		peremens2.ProgressForm.ProgressBar1.Value = 85;
		CodeAlg._Useful_objects0_Text0.Props.Name = "_Text";
		peremens2.ProgressForm.ProgressBar1.Value = 89;
		CodeAlg._Useful_objects0_Show_messange0.Props.Name = "_Show messange";
		peremens2.ProgressForm.ProgressBar1.Value = 92;
		CodeAlg._Useful_objects0_Date0.Props.Name = "_Date";
		peremens2.ProgressForm.ProgressBar1.Value = 96;
		// Must match the text after the dot in the lookup inside Window10Button10_Click, or that
		// lookup will not find this helper.
		CodeAlg._Useful_objects0_Advanced_tools0.Props.Name = "_Advanced tools";
		// Load runs on the window first, then on its children, and only after every property above
		// has been applied.
		CodeAlg.Window10Window10.Load();
		CodeAlg.Window10Label10.Load();
		CodeAlg.Window10Text10.Load();
		CodeAlg.Window10Button10.Load();
		// GetAllObjects runs while isINITIALIZATED is still true, so any events it causes are
		// ignored by the handlers in this module.
		peremens.RunProj.GetAllObjects();
		// Clearing the flag before the RaiseCreate calls is required. If they ran first,
		// Window10Button10_Created would return at once and no first result would be computed.
		peremens.RunProj.isINITIALIZATED = false;
		// The controls raise Created before the window. The button's Created handler runs a click,
		// which reads the text box's Text, already set above.
		CodeAlg.Window10Label10.RaiseCreate();
		CodeAlg.Window10Text10.RaiseCreate();
		CodeAlg.Window10Button10.RaiseCreate();
		CodeAlg.Window10Window10.RaiseCreate();
		// The progress form is hidden only after every Created event has finished, including the
		// first calculation.
		peremens2.ProgressForm.Hide();
	}

	/// <summary>
	/// Runs when the main form is disposed. Only a form whose MainForm passes peremens.DaOrNet
	/// marks the project as closing and ends the application; any other form is disposed quietly.
	/// </summary>
	public static void Window10Window10_DisposedEnd(object sender, EventArgs e)
	{
		if (peremens.DaOrNet(CodeAlg.Window10Window10.Props.MainForm))
		{
			// Setting isCLOSING before Exit lets any FormClosingNado handler triggered by the
			// shutdown take its exit branch instead of cancelling.
			NewLateBinding.LateSet(peremens2.proj, null, "isCLOSING", new object[]
			{
				true
			}, null, null);
			Application.Exit();
		}
	}

	/// <summary>
	/// Decides what happens to each close request. If CancelClose is set, the close is always
	/// refused. If MainForm matches, or the project is already closing, the form hides and the
	/// application exits. Otherwise the close is cancelled and the form is only hidden, so the same
	/// instance can be shown again later.
	/// </summary>
	public static void Window10Window10_FormClosingNado(object sender, FormClosingEventArgs e)
	{
		// CancelClose is read from the form's Props on every close, so changing it at run time
		// takes effect immediately.
		if (peremens.DaOrNet(CodeAlg.Window10Window10.Props.CancelClose))
		{
			e.Cancel = true;
		}
		else
		{
			// Both sides are uppercased, so the MainForm test ignores case. The binary
			// CompareString returns 0 only for an exact match after that. OrObject combines the
			// result with the late-bound isCLOSING value, and ToBoolean turns the combined object
			// into the branch condition.
			if (Conversions.ToBoolean(Operators.OrObject(Operators.CompareString(Strings.UCase(CodeAlg.Window10Window10.Props.MainForm), Strings.UCase(peremens.trans("Да", false, false, false, false)), false) == 0, NewLateBinding.LateGet(peremens2.proj, null, "isCLOSING", new object[0], null, null, null))))
			{
				// Hiding before Application.Exit takes the window off the screen while shutdown
				// proceeds.
				CodeAlg.Window10Window10.Hide();
				Application.Exit();
			}
			else
			{
				// Cancelling keeps the form and its controls alive. Hide makes the close look done
				// to the user, and the wrapper in the static field stays usable.
				e.Cancel = true;
				CodeAlg.Window10Window10.Hide();
			}
		}
	}

	/// <summary>
	/// Same rule as the main window's disposal handler, but it reads the second form's MainForm
	/// value, which Initial leaves unset.
	/// </summary>
	public static void _Useful_objects0_Useful_objects0_DisposedEnd(object sender, EventArgs e)
	{
		if (peremens.DaOrNet(CodeAlg._Useful_objects0_Useful_objects0.Props.MainForm))
		{
			NewLateBinding.LateSet(peremens2.proj, null, "isCLOSING", new object[]
			{
				true
			}, null, null);
			Application.Exit();
		}
	}

	/// <summary>
	/// Mirrors the main window's closing handler. It uses the second form's CancelClose and
	/// MainForm values and hides or exits the second form.
	/// </summary>
	public static void _Useful_objects0_Useful_objects0_FormClosingNado(object sender, FormClosingEventArgs e)
	{
		if (peremens.DaOrNet(CodeAlg._Useful_objects0_Useful_objects0.Props.CancelClose))
		{
			e.Cancel = true;
		}
		else
		{
			if (Conversions.ToBoolean(Operators.OrObject(Operators.CompareString(Strings.UCase(CodeAlg._Useful_objects0_Useful_objects0.Props.MainForm), Strings.UCase(peremens.trans("Да", false, false, false, false)), false) == 0, NewLateBinding.LateGet(peremens2.proj, null, "isCLOSING", new object[0], null, null, null))))
			{
				CodeAlg._Useful_objects0_Useful_objects0.Hide();
				Application.Exit();
			}
			else
			{
				e.Cancel = true;
				CodeAlg._Useful_objects0_Useful_objects0.Hide();
			}
		}
	}

	/// <summary>
	/// Ignores keys while Initial is running. Otherwise it wraps the event in a PropertysSobyt for
	/// "Key down", uppercases the pressed key's name, and runs the button's click handler when that
	/// name equals "ENTER".
	/// </summary>
	public static void Window10Text10_Keydown(object sender, KeyEventArgs e)
	{
		if (!peremens.RunProj.isINITIALIZATED)
		{
			// The PropertysSobyt is created first and finished with Zavershit at the end.
			// Everything in between can read the event's values through ParamyUp.
			PropertysSobyt propertysSobyt = new PropertysSobyt(CodeAlg.Window10Text10.MyObj, e, null, "Key down");
			// The key name is looked up under the key built from peremens.MyZnak and "KEY
			// PRESSED", then placed in an argument array for the late-bound call.
			object[] arguments = new object[]
			{
				propertysSobyt.ParamyUp[peremens.MyZnak + "KEY PRESSED"]
			};
			// copyBack asks the late-bound call to report whether the argument was passed ByRef
			// and might have changed, the way VB passes a parameter by reference.
			bool[] copyBack = new bool[]
			{
				true
			};
			// Strings.UCase is called by name through late binding. The returned uppercase text
			// becomes keyName, so for example "Enter" becomes "ENTER".
			object keyName = NewLateBinding.LateGet(null, typeof(Strings), "UCase", arguments, null, null, copyBack);
			// Only when the binder flags the argument as copied back is the value written into
			// ParamyUp. This keeps that entry consistent with VB ByRef behaviour.
			if (copyBack[0])
			{
				propertysSobyt.ParamyUp[peremens.MyZnak + "KEY PRESSED"] = arguments[0];
			}
			// CompareObjectEqual returns an object, which is turned into a string and then parsed
			// by peremens.returnBoolean. Any key other than Enter compares unequal and does
			// nothing.
			if (peremens.returnBoolean(Conversions.ToString(Operators.CompareObjectEqual(keyName, Strings.UCase("enter"), false))))
			{
				// Calls the click handler directly with null EventArgs. Enter and a mouse click
				// therefore run the same code, and PropertysSobyt inside Click receives a null
				// event.
				CodeAlg.Window10Button10_Click(CodeAlg.Window10Button10, null);
			}
			// Zavershit closes the event wrapper on both paths, whether Enter was pressed or not.
			propertysSobyt.Zavershit();
		}
	}

	/// <summary>
	/// Builds a one-line assignment script and hands it to runAlgoritm2 on the "_Advanced tools"
	/// helper. The script targets Window1.Label1.Text, and its right-hand side is the current text
	/// of Window1.Text1.
	/// </summary>
	public static void Window10Button10_Click(object sender, EventArgs e)
	{
		if (!peremens.RunProj.isINITIALIZATED)
		{
			PropertysSobyt propertysSobyt = new PropertysSobyt(CodeAlg.Window10Button10.MyObj, e, null, "Click");
			// GetObjFromUniqName resolves the dotted name built from the second form's and the
			// helper's Props.Name values. Props is then read from the result by late binding.
			object toolsProps = NewLateBinding.LateGet(peremens.RunProj.GetObjFromUniqName("_Useful objects._Advanced tools"), null, "Props", new object[0], null, null, null);
			// ConcatenateObject appends the text box's text after the fixed prefix. With the
			// default text, the script becomes Window1.Label1.Text= "Result: " & ((1000+1000) *
			// Radical(4)). The final true tells LateCall to discard the return value.
			NewLateBinding.LateCall(toolsProps, null, "runAlgoritm2", new object[]
			{
				Operators.ConcatenateObject("Window1.Label1.Text= \"Result: \" & ", NewLateBinding.LateGet(NewLateBinding.LateGet(peremens.RunProj.GetObjFromUniqName("Window1.Text1"), null, "Props", new object[0], null, null, null), null, "Text", new object[0], null, null, null))
			}, null, null, null, true);
			// Closes the event wrapper after runAlgoritm2 returns. The label text is then whatever
			// the script assigned.
			propertysSobyt.Zavershit();
		}
	}

	/// <summary>
	/// Runs once Initial raises the button's Created event. It turns that event into a click, so
	/// the label shows a result for the default expression without any user action.
	/// </summary>
	public static void Window10Button10_Created(object sender, EventArgs e)
	{
		if (!peremens.RunProj.isINITIALIZATED)
		{
			PropertysSobyt propertysSobyt = new PropertysSobyt(CodeAlg.Window10Button10.MyObj, e, null, "Created");
			// Window10Button10_Click checks isINITIALIZATED on its own. This nested call runs only
			// because Initial clears the flag before RaiseCreate.
			CodeAlg.Window10Button10_Click(CodeAlg.Window10Button10, null);
			propertysSobyt.Zavershit();
		}
	}
}
