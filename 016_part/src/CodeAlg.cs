/*
 * Builds a body-mass calculator window and a second form holding ten helper objects, with every
 * wrapper kept in a static field. The static constructor creates each wrapper through its property
 * setter, which attaches the closing, dispose, key-press and click handlers. Initial must then run
 * once to attach model objects, register each one with its owning form, apply design values, load
 * everything and raise create events while a progress window advances. Clicking the button divides
 * the weight text by Props.Square of the height text, stores the quotient in the memory object and
 * writes one of three messages to the result label. The shared peremens.RunProj.isINITIALIZATED
 * flag makes clicks do nothing while Initial runs.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;
using System.Runtime.CompilerServices;
using System.Windows.Forms;

/// <summary>
/// StandardModule marks the class as a Visual Basic module, so VB code in the project can reach
/// these static members without qualifying them by the class name; every member declared here is
/// static.
/// </summary>
[StandardModule]
internal sealed class CodeAlg
{
    /// <summary>
    /// Backing field for the main window wrapper. Only the Window10Window10 property writes it, so
    /// its FormClosing and Disposed handlers always follow the instance stored here. Initial
    /// registers this window before anything else, because every Window10 child reads its MyObj as
    /// the owning form.
    /// </summary>
    private static runF _Window10Window10;
    /// <summary>
    /// Backing field for the weight text box. Initial gives it Name "TextWeight" and default text
    /// "100", and the Click handler later reads its Text back through the key "Window1.TextWeight"
    /// rather than through this field.
    /// </summary>
    private static runT _Window10TextWeight0;
    /// <summary>
    /// Backing field for the height text box. Initial gives it Name "TextHeight" and default text
    /// "1.50", and the Click handler reads its Text through the key "Window1.TextHeight" and passes
    /// it to Props.Square.
    /// </summary>
    private static runT _Window10TextHeight0;
    /// <summary>
    /// Backing field for the Calculate button. Its Click event is the only event here that does
    /// real work after setup, and the property setter moves that subscription whenever the field is
    /// replaced.
    /// </summary>
    private static runB _Window10ButtonResult0;
    /// <summary>
    /// Caption label for the weight box ("Weight, kg" after Initial). No event of the labels is
    /// handled, so their setters store the value and attach nothing.
    /// </summary>
    private static runLb _Window10Label10;
    /// <summary>
    /// Caption label for the height box ("Height, m" after Initial), positioned above the second
    /// text box.
    /// </summary>
    private static runLb _Window10Label20;
    /// <summary>
    /// Label that shows the verdict. Initial sets its text to "Label3", and each completed click
    /// replaces it with one of three fixed messages chosen from the stored quotient.
    /// </summary>
    private static runLb _Window10LabelResult0;
    /// <summary>
    /// Non-visual memory object named "MemoryResult". The Click handler writes the quotient into
    /// its Props.Value and then reads it back for every range test, so the comparisons use whatever
    /// Value holds after the write.
    /// </summary>
    private static runM _Window10MemoryResult0;
    /// <summary>
    /// Wrapper for the second form. It gets its own closing and dispose handlers and acts as the
    /// owning form for the ten PoleznieObj helpers below.
    /// </summary>
    private static runF __Useful_objects0_Useful_objects0;
    /// <summary>
    /// Ten helper wrappers follow. Each is constructed with the same string that Initial later
    /// passes to its Poleznie model and assigns to Props.Name. They are registered with the second
    /// form but are not added to any Controls collection in the shown code.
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
    /// Runs once, before the class is first used, and fills each slot through its property instead
    /// of its backing field. The setters attach the event handlers at this point, so assigning the
    /// fields directly would leave the closing, key-press and click handlers unhooked. MyObj and
    /// all Props values are assigned later, in Initial.
    /// </summary>
    static CodeAlg()
    {
        // The main window is created first. The handlers it receives here stay attached for the
        // life of the instance unless the property is assigned again.
        Window10Window10 = new runF();
        Window10TextWeight0 = new runT();
        Window10TextHeight0 = new runT();
        Window10ButtonResult0 = new runB();
        Window10Label10 = new runLb();
        Window10Label20 = new runLb();
        Window10LabelResult0 = new runLb();
        Window10MemoryResult0 = new runM();
        // The property name has one leading underscore and the backing field has two. Assigning
        // the property, not the field, is what wires
        // _Useful_objects0_Useful_objects0_FormClosingNado and
        // _Useful_objects0_Useful_objects0_DisposedEnd.
        _Useful_objects0_Useful_objects0 = new runF();
        // Each helper name string must match the string given to its Poleznie model and to
        // Props.Name in Initial. Change all three together.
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
    /// Getters read the field without locking. Setters are marked Synchronized, which for a static
    /// member takes a lock on the type, so two threads replacing the window cannot interleave their
    /// unhook and hook steps.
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
            // Handlers are removed from the outgoing instance before the field changes, so a
            // replaced window no longer calls back into this class. Assigning the same instance
            // twice removes and then re-adds each handler, which leaves exactly one subscription.
            if (_Window10Window10 != null)
            {
                _Window10Window10.FormClosing -= Window10Window10_FormClosingNado;
                _Window10Window10.Disposed -= Window10Window10_DisposedEnd;
            }
            // A null value clears the field. Both null checks skip event work in that case, so
            // passing null never throws here.
            _Window10Window10 = value;
            if (_Window10Window10 != null)
            {
                // Both handlers are attached to the new instance: FormClosingNado decides between
                // cancel, hide and exit, and DisposedEnd can end the application when the window
                // is disposed.
                _Window10Window10.FormClosing += Window10Window10_FormClosingNado;
                _Window10Window10.Disposed += Window10Window10_DisposedEnd;
            }
        }
    }

    /// <summary>
    /// Same swap pattern as the window property, applied to KeyPress only. Replacing the text box
    /// moves the input filter to the new instance.
    /// </summary>
    public static runT Window10TextWeight0
    {
        get
        {
            return _Window10TextWeight0;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            if (_Window10TextWeight0 != null)
            {
                _Window10TextWeight0.KeyPress -= Window10TextWeight0_KeyPressNado;
            }
            _Window10TextWeight0 = value;
            if (_Window10TextWeight0 != null)
            {
                // Every key typed into the weight box is passed through
                // Window10TextWeight0_KeyPressNado before the box accepts it.
                _Window10TextWeight0.KeyPress += Window10TextWeight0_KeyPressNado;
            }
        }
    }

    /// <summary>
    /// Mirrors the weight property for the height box and uses its own handler, which calls the
    /// same peremens.TextBoxAllow filter.
    /// </summary>
    public static runT Window10TextHeight0
    {
        get
        {
            return _Window10TextHeight0;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            if (_Window10TextHeight0 != null)
            {
                _Window10TextHeight0.KeyPress -= Window10TextHeight0_KeyPressNado;
            }
            _Window10TextHeight0 = value;
            if (_Window10TextHeight0 != null)
            {
                _Window10TextHeight0.KeyPress += Window10TextHeight0_KeyPressNado;
            }
        }
    }

    /// <summary>
    /// Moves the Click subscription together with the button. If the button were replaced without
    /// this setter, clicks on the new button would not reach Window10ButtonResult0_Click.
    /// </summary>
    public static runB Window10ButtonResult0
    {
        get
        {
            return _Window10ButtonResult0;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            if (_Window10ButtonResult0 != null)
            {
                _Window10ButtonResult0.Click -= Window10ButtonResult0_Click;
            }
            _Window10ButtonResult0 = value;
            if (_Window10ButtonResult0 != null)
            {
                _Window10ButtonResult0.Click += Window10ButtonResult0_Click;
            }
        }
    }

    /// <summary>
    /// No handler is attached to labels, so the setter only stores the value; the Synchronized lock
    /// keeps the pattern consistent with the other setters.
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

    public static runLb Window10LabelResult0
    {
        get
        {
            return _Window10LabelResult0;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _Window10LabelResult0 = value;
        }
    }

    /// <summary>
    /// The memory object has no handled events either. Its Props.Value is used as storage between
    /// the division and the range tests in the Click handler.
    /// </summary>
    public static runM Window10MemoryResult0
    {
        get
        {
            return _Window10MemoryResult0;
        }
        [MethodImpl(MethodImplOptions.Synchronized)]
        set
        {
            _Window10MemoryResult0 = value;
        }
    }

    /// <summary>
    /// Same unhook-store-hook sequence as Window10Window10, but bound to the second form's own
    /// closing and dispose handlers, which read that form's Props instead of the main window's.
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
    /// The helper wrappers raise no handled events, so each of the ten PoleznieObj properties below
    /// only stores its value under the type lock.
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
    /// Builds the whole runtime object graph and must be called once, after the static constructor
    /// and before either form is used. It runs in phases: register every wrapper (main window, its
    /// children, second form, its helpers), add the visible controls, apply property values, load,
    /// then raise create events once the initialization flag is off. ProgressBar1 is stepped with
    /// absolute values from 0 up to 97 between phases, and the progress window is hidden at the
    /// end.
    /// </summary>
    public static void Initial()
    {
        // The flag stays true for the whole setup. Window10ButtonResult0_Click returns at once
        // while it is set, so a click that gets processed during setup, for example by the
        // DoEvents call below, changes nothing.
        peremens.RunProj.isINITIALIZATED = true;
        peremens.RunProj.iPathShort = "Pictures";
        // iPath is formed by plain concatenation with no separator inserted, so pPath must already
        // end with one. For example, a pPath of "base\" gives "base\Pictures".
        peremens.RunProj.iPath = peremens.RunProj.pPath + peremens.RunProj.iPathShort;
        peremens2.ProgressForm.Label1.Text = "Load...";
        // The progress form is shown before the long synchronous setup. DoEvents then processes
        // pending window messages so it can paint, because the message loop stays blocked until
        // Initial returns.
        peremens2.ProgressForm.Show();
        Application.DoEvents();
        // ProgressBarValue on the form and ProgressBar1.Value on the bar are set separately. The
        // bar starts at 0, and each later step writes an absolute value rather than adding to the
        // previous one.
        peremens2.ProgressForm.ProgressBarValue = 1;
        peremens2.ProgressForm.ProgressBar1.Value = 0;
        // Registration pattern repeated for every wrapper below. It creates the model, gives it
        // the project, a back-reference to the wrapper and the wrapper's member name as VBname,
        // and points the model's inner MyObj.MyForm at the owning form's model. It then resizes
        // that form's MyObjs with ReDimsO and stores the model in its last slot.
        Window10Window10.MyObj = new Forms(true, false, true, false);
        NewLateBinding.LateSet(Window10Window10.MyObj, null, "proj", new object[] { peremens2.proj }, null, null);
        NewLateBinding.LateSet(Window10Window10.MyObj, null, "obj", new object[] { Window10Window10 }, null, null);
        // VBname is the exact static member name, including digits and underscores. Keep it in
        // step if the property is renamed.
        NewLateBinding.LateSet(Window10Window10.MyObj, null, "VBname", new object[] { "Window10Window10" }, null, null);
        // The main window is the root of its group, so its inner MyForm is set to its own model.
        // Each later Window10 block points MyForm at this same object.
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Window10.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[] { Window10Window10.MyObj }, null, null, false, true);
        peremens.ReDims(ref peremens.RunProj.f, 0, 0);
        // The window model is cast to Forms before being stored. A direct cast like this throws
        // InvalidCastException if MyObj holds another type; it cannot fail here, because MyObj was
        // assigned a new Forms just above.
        peremens.RunProj.f[peremens.RunProj.f.Length - 1] = (Forms)Window10Window10.MyObj;
        object item = Window10Window10.MyObj;
        // MyObjs is read through MyForm into a local, because a late-bound property value cannot
        // itself be passed by reference. ReDimsO works on the local.
        object formObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
        peremens.ReDimsO(ref formObjs, 0, 0);
        // The local is written back to MyForm.MyObjs. Without this step, any array ReDimsO placed
        // in the local would never reach the form, and the indexed store below would target the
        // old array.
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { formObjs }, null, null, true, true);
        // Indexed late-bound set: the argument list holds the index first and the value last, so
        // this performs MyObjs(Length - 1) = model. Length is read after the write-back, so the
        // index is the final slot of the array as ReDimsO left it; for a 3-element array the model
        // goes to index 2.
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Window10.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
        {
            Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(Window10Window10.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
            Window10Window10.MyObj
        }, null, null, false, true);
        // Text box models use a three-flag constructor, unlike the four-flag Forms constructor.
        // Their MyForm is Window10Window10.MyObj, so this block needs the window block above to
        // have run first.
        Window10TextWeight0.MyObj = new TextBoks(true, true, false);
        NewLateBinding.LateSet(Window10TextWeight0.MyObj, null, "proj", new object[] { peremens2.proj }, null, null);
        NewLateBinding.LateSet(Window10TextWeight0.MyObj, null, "obj", new object[] { Window10TextWeight0 }, null, null);
        NewLateBinding.LateSet(Window10TextWeight0.MyObj, null, "VBname", new object[] { "Window10TextWeight0" }, null, null);
        // MyForm refers to the main window's model, not the text box's own model. All Window10
        // children share this owner.
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10TextWeight0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[] { Window10Window10.MyObj }, null, null, false, true);
        item = Window10TextWeight0.MyObj;
        // The text box model is added to the window's MyObjs with the same read, ReDimsO,
        // write-back and last-slot store, so entries land in the order the blocks run.
        formObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
        peremens.ReDimsO(ref formObjs, 0, 0);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { formObjs }, null, null, true, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10TextWeight0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
        {
            Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(Window10TextWeight0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
            Window10TextWeight0.MyObj
        }, null, null, false, true);
        // Height box registration. Only the wrapper, the VBname "Window10TextHeight0" and the
        // back-reference differ from the weight block.
        Window10TextHeight0.MyObj = new TextBoks(true, true, false);
        NewLateBinding.LateSet(Window10TextHeight0.MyObj, null, "proj", new object[] { peremens2.proj }, null, null);
        NewLateBinding.LateSet(Window10TextHeight0.MyObj, null, "obj", new object[] { Window10TextHeight0 }, null, null);
        NewLateBinding.LateSet(Window10TextHeight0.MyObj, null, "VBname", new object[] { "Window10TextHeight0" }, null, null);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10TextHeight0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[] { Window10Window10.MyObj }, null, null, false, true);
        item = Window10TextHeight0.MyObj;
        formObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
        peremens.ReDimsO(ref formObjs, 0, 0);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { formObjs }, null, null, true, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10TextHeight0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
        {
            Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(Window10TextHeight0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
            Window10TextHeight0.MyObj
        }, null, null, false, true);
        // Button registration. The model later reached through the key
        // "Window1.ButtonResult"-style lookup is not used by the Click handler, which passes
        // Window10ButtonResult0.MyObj directly to PropertysSobyt.
        Window10ButtonResult0.MyObj = new Button(true, true, false);
        NewLateBinding.LateSet(Window10ButtonResult0.MyObj, null, "proj", new object[] { peremens2.proj }, null, null);
        NewLateBinding.LateSet(Window10ButtonResult0.MyObj, null, "obj", new object[] { Window10ButtonResult0 }, null, null);
        NewLateBinding.LateSet(Window10ButtonResult0.MyObj, null, "VBname", new object[] { "Window10ButtonResult0" }, null, null);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10ButtonResult0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[] { Window10Window10.MyObj }, null, null, false, true);
        item = Window10ButtonResult0.MyObj;
        formObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
        peremens.ReDimsO(ref formObjs, 0, 0);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { formObjs }, null, null, true, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10ButtonResult0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
        {
            Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(Window10ButtonResult0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
            Window10ButtonResult0.MyObj
        }, null, null, false, true);
        // First caption label, registered like the other children under the main window's model.
        Window10Label10.MyObj = new Label(true, true, false);
        NewLateBinding.LateSet(Window10Label10.MyObj, null, "proj", new object[] { peremens2.proj }, null, null);
        NewLateBinding.LateSet(Window10Label10.MyObj, null, "obj", new object[] { Window10Label10 }, null, null);
        NewLateBinding.LateSet(Window10Label10.MyObj, null, "VBname", new object[] { "Window10Label10" }, null, null);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Label10.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[] { Window10Window10.MyObj }, null, null, false, true);
        item = Window10Label10.MyObj;
        formObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
        peremens.ReDimsO(ref formObjs, 0, 0);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { formObjs }, null, null, true, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Label10.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
        {
            Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(Window10Label10.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
            Window10Label10.MyObj
        }, null, null, false, true);
        // The progress bar is at 7 after five of the eight Window10 registrations.
        peremens2.ProgressForm.ProgressBar1.Value = 7;
        Window10Label20.MyObj = new Label(true, true, false);
        NewLateBinding.LateSet(Window10Label20.MyObj, null, "proj", new object[] { peremens2.proj }, null, null);
        NewLateBinding.LateSet(Window10Label20.MyObj, null, "obj", new object[] { Window10Label20 }, null, null);
        NewLateBinding.LateSet(Window10Label20.MyObj, null, "VBname", new object[] { "Window10Label20" }, null, null);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Label20.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[] { Window10Window10.MyObj }, null, null, false, true);
        item = Window10Label20.MyObj;
        formObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
        peremens.ReDimsO(ref formObjs, 0, 0);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { formObjs }, null, null, true, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10Label20.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
        {
            Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(Window10Label20.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
            Window10Label20.MyObj
        }, null, null, false, true);
        // Result label registration. The Click handler later finds this object through the key
        // "Window1.LabelResult" and writes its Props.Text.
        Window10LabelResult0.MyObj = new Label(true, true, false);
        NewLateBinding.LateSet(Window10LabelResult0.MyObj, null, "proj", new object[] { peremens2.proj }, null, null);
        NewLateBinding.LateSet(Window10LabelResult0.MyObj, null, "obj", new object[] { Window10LabelResult0 }, null, null);
        NewLateBinding.LateSet(Window10LabelResult0.MyObj, null, "VBname", new object[] { "Window10LabelResult0" }, null, null);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10LabelResult0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[] { Window10Window10.MyObj }, null, null, false, true);
        item = Window10LabelResult0.MyObj;
        formObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
        peremens.ReDimsO(ref formObjs, 0, 0);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { formObjs }, null, null, true, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10LabelResult0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
        {
            Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(Window10LabelResult0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
            Window10LabelResult0.MyObj
        }, null, null, false, true);
        // The memory object is registered with the window exactly like the visible controls, even
        // though it is not added to the window's Controls further down.
        Window10MemoryResult0.MyObj = new Memory(true, true, false);
        NewLateBinding.LateSet(Window10MemoryResult0.MyObj, null, "proj", new object[] { peremens2.proj }, null, null);
        NewLateBinding.LateSet(Window10MemoryResult0.MyObj, null, "obj", new object[] { Window10MemoryResult0 }, null, null);
        NewLateBinding.LateSet(Window10MemoryResult0.MyObj, null, "VBname", new object[] { "Window10MemoryResult0" }, null, null);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10MemoryResult0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[] { Window10Window10.MyObj }, null, null, false, true);
        item = Window10MemoryResult0.MyObj;
        formObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
        peremens.ReDimsO(ref formObjs, 0, 0);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { formObjs }, null, null, true, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(Window10MemoryResult0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
        {
            Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(Window10MemoryResult0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
            Window10MemoryResult0.MyObj
        }, null, null, false, true);
        // The second form follows the main window's pattern: it becomes its own MyForm and is also
        // stored into RunProj.f after ReDims. It must be registered before the ten helper blocks,
        // because they read its MyObj.
        _Useful_objects0_Useful_objects0.MyObj = new Forms(true, false, true, false);
        NewLateBinding.LateSet(_Useful_objects0_Useful_objects0.MyObj, null, "proj", new object[] { peremens2.proj }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_Useful_objects0.MyObj, null, "obj", new object[] { _Useful_objects0_Useful_objects0 }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_Useful_objects0.MyObj, null, "VBname", new object[] { "_Useful_objects0_Useful_objects0" }, null, null);
        // Self-reference again: the second form's inner MyForm is its own model, which makes it
        // the root for the helper objects.
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Useful_objects0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
        peremens.ReDims(ref peremens.RunProj.f, 0, 0);
        peremens.RunProj.f[peremens.RunProj.f.Length - 1] = (Forms)_Useful_objects0_Useful_objects0.MyObj;
        item = _Useful_objects0_Useful_objects0.MyObj;
        formObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
        peremens.ReDimsO(ref formObjs, 0, 0);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { formObjs }, null, null, true, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Useful_objects0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
        {
            Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Useful_objects0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
            _Useful_objects0_Useful_objects0.MyObj
        }, null, null, false, true);
        // Each helper model is built from its name string and bound to the second form's model
        // rather than the main window's, so the helpers go into the second form's MyObjs.
        _Useful_objects0_Screen0.MyObj = new Poleznie("_Screen");
        NewLateBinding.LateSet(_Useful_objects0_Screen0.MyObj, null, "proj", new object[] { peremens2.proj }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_Screen0.MyObj, null, "obj", new object[] { _Useful_objects0_Screen0 }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_Screen0.MyObj, null, "VBname", new object[] { "_Useful_objects0_Screen0" }, null, null);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Screen0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
        item = _Useful_objects0_Screen0.MyObj;
        formObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
        peremens.ReDimsO(ref formObjs, 0, 0);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { formObjs }, null, null, true, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Screen0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
        {
            Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Screen0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
            _Useful_objects0_Screen0.MyObj
        }, null, null, false, true);
        // The progress bar reaches 13 after the first two helpers are registered.
        peremens2.ProgressForm.ProgressBar1.Value = 13;
        _Useful_objects0_Files_and_paths0.MyObj = new Poleznie("_Files and paths");
        NewLateBinding.LateSet(_Useful_objects0_Files_and_paths0.MyObj, null, "proj", new object[] { peremens2.proj }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_Files_and_paths0.MyObj, null, "obj", new object[] { _Useful_objects0_Files_and_paths0 }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_Files_and_paths0.MyObj, null, "VBname", new object[] { "_Useful_objects0_Files_and_paths0" }, null, null);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Files_and_paths0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
        item = _Useful_objects0_Files_and_paths0.MyObj;
        formObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
        peremens.ReDimsO(ref formObjs, 0, 0);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { formObjs }, null, null, true, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Files_and_paths0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
        {
            Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Files_and_paths0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
            _Useful_objects0_Files_and_paths0.MyObj
        }, null, null, false, true);
        _Useful_objects0_Interrupts0.MyObj = new Poleznie("_Interrupts");
        NewLateBinding.LateSet(_Useful_objects0_Interrupts0.MyObj, null, "proj", new object[] { peremens2.proj }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_Interrupts0.MyObj, null, "obj", new object[] { _Useful_objects0_Interrupts0 }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_Interrupts0.MyObj, null, "VBname", new object[] { "_Useful_objects0_Interrupts0" }, null, null);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Interrupts0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
        item = _Useful_objects0_Interrupts0.MyObj;
        formObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
        peremens.ReDimsO(ref formObjs, 0, 0);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { formObjs }, null, null, true, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Interrupts0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
        {
            Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Interrupts0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
            _Useful_objects0_Interrupts0.MyObj
        }, null, null, false, true);
        _Useful_objects0_System0.MyObj = new Poleznie("_System");
        NewLateBinding.LateSet(_Useful_objects0_System0.MyObj, null, "proj", new object[] { peremens2.proj }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_System0.MyObj, null, "obj", new object[] { _Useful_objects0_System0 }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_System0.MyObj, null, "VBname", new object[] { "_Useful_objects0_System0" }, null, null);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_System0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
        item = _Useful_objects0_System0.MyObj;
        formObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
        peremens.ReDimsO(ref formObjs, 0, 0);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { formObjs }, null, null, true, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_System0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
        {
            Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_System0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
            _Useful_objects0_System0.MyObj
        }, null, null, false, true);
        _Useful_objects0_Registry0.MyObj = new Poleznie("_Registry");
        NewLateBinding.LateSet(_Useful_objects0_Registry0.MyObj, null, "proj", new object[] { peremens2.proj }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_Registry0.MyObj, null, "obj", new object[] { _Useful_objects0_Registry0 }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_Registry0.MyObj, null, "VBname", new object[] { "_Useful_objects0_Registry0" }, null, null);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Registry0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
        item = _Useful_objects0_Registry0.MyObj;
        formObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
        peremens.ReDimsO(ref formObjs, 0, 0);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { formObjs }, null, null, true, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Registry0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
        {
            Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Registry0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
            _Useful_objects0_Registry0.MyObj
        }, null, null, false, true);
        _Useful_objects0_Call_event0.MyObj = new Poleznie("_Call event");
        NewLateBinding.LateSet(_Useful_objects0_Call_event0.MyObj, null, "proj", new object[] { peremens2.proj }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_Call_event0.MyObj, null, "obj", new object[] { _Useful_objects0_Call_event0 }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_Call_event0.MyObj, null, "VBname", new object[] { "_Useful_objects0_Call_event0" }, null, null);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Call_event0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
        item = _Useful_objects0_Call_event0.MyObj;
        formObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
        peremens.ReDimsO(ref formObjs, 0, 0);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { formObjs }, null, null, true, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Call_event0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
        {
            Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Call_event0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
            _Useful_objects0_Call_event0.MyObj
        }, null, null, false, true);
        // The progress bar reaches 20 with three helpers still to register.
        peremens2.ProgressForm.ProgressBar1.Value = 20;
        _Useful_objects0_Text0.MyObj = new Poleznie("_Text");
        NewLateBinding.LateSet(_Useful_objects0_Text0.MyObj, null, "proj", new object[] { peremens2.proj }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_Text0.MyObj, null, "obj", new object[] { _Useful_objects0_Text0 }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_Text0.MyObj, null, "VBname", new object[] { "_Useful_objects0_Text0" }, null, null);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Text0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
        item = _Useful_objects0_Text0.MyObj;
        formObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
        peremens.ReDimsO(ref formObjs, 0, 0);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { formObjs }, null, null, true, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Text0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
        {
            Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Text0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
            _Useful_objects0_Text0.MyObj
        }, null, null, false, true);
        _Useful_objects0_Show_messange0.MyObj = new Poleznie("_Show messange");
        NewLateBinding.LateSet(_Useful_objects0_Show_messange0.MyObj, null, "proj", new object[] { peremens2.proj }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_Show_messange0.MyObj, null, "obj", new object[] { _Useful_objects0_Show_messange0 }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_Show_messange0.MyObj, null, "VBname", new object[] { "_Useful_objects0_Show_messange0" }, null, null);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Show_messange0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
        item = _Useful_objects0_Show_messange0.MyObj;
        formObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
        peremens.ReDimsO(ref formObjs, 0, 0);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { formObjs }, null, null, true, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Show_messange0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
        {
            Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Show_messange0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
            _Useful_objects0_Show_messange0.MyObj
        }, null, null, false, true);
        _Useful_objects0_Date0.MyObj = new Poleznie("_Date");
        NewLateBinding.LateSet(_Useful_objects0_Date0.MyObj, null, "proj", new object[] { peremens2.proj }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_Date0.MyObj, null, "obj", new object[] { _Useful_objects0_Date0 }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_Date0.MyObj, null, "VBname", new object[] { "_Useful_objects0_Date0" }, null, null);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Date0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
        item = _Useful_objects0_Date0.MyObj;
        formObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
        peremens.ReDimsO(ref formObjs, 0, 0);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { formObjs }, null, null, true, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Date0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
        {
            Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Date0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
            _Useful_objects0_Date0.MyObj
        }, null, null, false, true);
        _Useful_objects0_Advanced_tools0.MyObj = new Poleznie("_Advanced tools");
        NewLateBinding.LateSet(_Useful_objects0_Advanced_tools0.MyObj, null, "proj", new object[] { peremens2.proj }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_Advanced_tools0.MyObj, null, "obj", new object[] { _Useful_objects0_Advanced_tools0 }, null, null);
        NewLateBinding.LateSet(_Useful_objects0_Advanced_tools0.MyObj, null, "VBname", new object[] { "_Useful_objects0_Advanced_tools0" }, null, null);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Advanced_tools0.MyObj, null, "MyObj", new object[0], null, null, null), null, "MyForm", new object[] { _Useful_objects0_Useful_objects0.MyObj }, null, null, false, true);
        item = _Useful_objects0_Advanced_tools0.MyObj;
        formObjs = NewLateBinding.LateGet(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null);
        peremens.ReDimsO(ref formObjs, 0, 0);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(item, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[] { formObjs }, null, null, true, true);
        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(_Useful_objects0_Advanced_tools0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[]
        {
            Operators.SubtractObject(NewLateBinding.LateGet(NewLateBinding.LateGet(NewLateBinding.LateGet(_Useful_objects0_Advanced_tools0.MyObj, null, "MyForm", new object[0], null, null, null), null, "MyObjs", new object[0], null, null, null), null, "Length", new object[0], null, null, null), 1),
            _Useful_objects0_Advanced_tools0.MyObj
        }, null, null, false, true);
        // The progress bar reaches 25 once all eighteen wrappers are registered.
        peremens2.ProgressForm.ProgressBar1.Value = 25;
        // Only the six visible Window10 controls are added to the window's Controls. Adding makes
        // the window their parent, so they are shown, positioned and disposed together with it.
        Window10Window10.Controls.Add(Window10TextWeight0);
        Window10Window10.Controls.Add(Window10TextHeight0);
        Window10Window10.Controls.Add(Window10ButtonResult0);
        Window10Window10.Controls.Add(Window10Label10);
        peremens2.ProgressForm.ProgressBar1.Value = 28;
        Window10Window10.Controls.Add(Window10Label20);
        Window10Window10.Controls.Add(Window10LabelResult0);
        peremens2.ProgressForm.ProgressBar1.Value = 30;
        // Several progress steps follow one another with no work between them. The bar simply
        // jumps, so the shown percentage does not track elapsed time.
        peremens2.ProgressForm.ProgressBar1.Value = 33;
        peremens2.ProgressForm.ProgressBar1.Value = 35;
        // BringToFront is called in registration order. Among the controls added above,
        // LabelResult is called last and ends frontmost wherever it overlaps another control.
        Window10TextWeight0.BringToFront();
        Window10TextHeight0.BringToFront();
        Window10ButtonResult0.BringToFront();
        Window10Label10.BringToFront();
        Window10Label20.BringToFront();
        Window10LabelResult0.BringToFront();
        Window10MemoryResult0.BringToFront();
        peremens2.ProgressForm.ProgressBar1.Value = 38;
        peremens2.ProgressForm.ProgressBar1.Value = 40;
        peremens2.ProgressForm.ProgressBar1.Value = 43;
        peremens2.ProgressForm.ProgressBar1.Value = 45;
        // Every property value passes through peremens.perevesti with true. Numeric values are
        // converted by Conversions.ToInteger, which throws InvalidCastException if the returned
        // text is not numeric.
        Window10Window10.Props.AllowRunCopies = peremens.perevesti("Yes", true);
        Window10Window10.Props.AssociateWithExtensions = peremens.perevesti("", true);
        Window10Window10.Props.AutoScrollMinSizeHeight = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Window10.Props.AutoScrollMinSizeWidth = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Window10.Props.AutoScrollPositionX = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Window10.Props.AutoScrollPositionY = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Window10.Props.AutoRun = peremens.perevesti("No", true);
        Window10Window10.Props.BackColor = peremens.perevesti("240; 240; 240;", true);
        Window10Window10.Props.BackgroundImage = peremens.perevesti("Nothing", true);
        Window10Window10.Props.BackgroundImageLayout = peremens.perevesti("Tile", true);
        Window10Window10.Props[true] = peremens.perevesti("Nothing", true);
        Window10Window10.Props.ControlBox = peremens.perevesti("Yes", true);
        Window10Window10.Props.Cursor = peremens.perevesti("Default", true);
        Window10Window10.Props.Enabled = peremens.perevesti("Yes", true);
        // With ForbidClose "No", FormClosingNado does not cancel the close on this check. A value
        // that DaOrNet treats as yes would cancel every close attempt, including Application.Exit.
        Window10Window10.Props.ForbidClose = peremens.perevesti("No", true);
        Window10Window10.Props.ForbidMaximize = peremens.perevesti("No", true);
        Window10Window10.Props.ForbidMinimize = peremens.perevesti("No", true);
        Window10Window10.Props.ForeColor = peremens.perevesti("Black", true);
        Window10Window10.Props.FormBorderStyle = peremens.perevesti("Normal", true);
        Window10Window10.Props.Icon = peremens.perevesti("Nothing", true);
        Window10Window10.Props.Index = peremens.perevesti("0", true);
        // MainForm "Yes" is what lets closing or disposing this window end the application. Both
        // DisposedEnd and FormClosingNado read this property.
        Window10Window10.Props.MainForm = peremens.perevesti("Yes", true);
        Window10Window10.Props.set_MainMenuStrip(true, peremens.perevesti("Nothing", true));
        Window10Window10.Props.MaximumHeight = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Window10.Props.MaximumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Window10.Props.MinimumHeight = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Window10.Props.MinimumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
        // The window Name "Window1" is the first half of every key the Click handler passes to
        // GetObjFromUniqName, such as "Window1.TextWeight". Renaming it means changing those keys
        // too.
        Window10Window10.Props.Name = peremens.perevesti("Window1", true);
        Window10Window10.Props.Opacity = Conversions.ToInteger(peremens.perevesti("100", true));
        Window10Window10.Props.Scroll = peremens.perevesti("No", true);
        Window10Window10.Props.ShowIcon = peremens.perevesti("Yes", true);
        Window10Window10.Props.ShowInTaskbar = peremens.perevesti("Yes", true);
        Window10Window10.Props.ShowInTray = peremens.perevesti("No", true);
        Window10Window10.Props.StartPosition = peremens.perevesti("Specified coordinates", true);
        Window10Window10.Props.TabIndex = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Window10.Props.TabStop = peremens.perevesti("Yes", true);
        Window10Window10.Props.Tag = peremens.perevesti("", true);
        Window10Window10.Props.Text = peremens.perevesti("Window1", true);
        Window10Window10.Props.ToolTip = peremens.perevesti("", true);
        Window10Window10.Props.TopMost = peremens.perevesti("No", true);
        Window10Window10.Props.TransparentcyKey = peremens.perevesti("Nothing", true);
        // StatusTemp is set directly, without perevesti, while the other window values go through
        // Props.
        Window10Window10.StatusTemp = "Normal";
        Window10Window10.Props.X = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Window10.Props.Y = Conversions.ToInteger(peremens.perevesti("0", true));
        // The size is written once before Visible and again after it, so the last values applied
        // are 85 by 293 regardless of what Visible does to the layout.
        Window10Window10.Props.Height = Conversions.ToInteger(peremens.perevesti("85", true));
        Window10Window10.Props.Width = Conversions.ToInteger(peremens.perevesti("293", true));
        Window10Window10.Props.Visible = peremens.perevesti("Yes", true);
        Window10Window10.Props.Height = Conversions.ToInteger(peremens.perevesti("85", true));
        Window10Window10.Props.Width = Conversions.ToInteger(peremens.perevesti("293", true));
        peremens2.ProgressForm.ProgressBar1.Value = 48;
        // Weight box settings. Its box spans x 7 to 82 (7 + 75), which leaves a 13-pixel gap
        // before the height box at 95.
        Window10TextWeight0.Props.AllowInput = peremens.perevesti("All", true);
        Window10TextWeight0.Props.Anchor = peremens.perevesti("Left_top", true);
        Window10TextWeight0.Props.BackColor = peremens.perevesti("White", true);
        Window10TextWeight0.Props.BorderStyle = peremens.perevesti("3d", true);
        Window10TextWeight0.Props[true] = peremens.perevesti("Nothing", true);
        Window10TextWeight0.Props.Dock = peremens.perevesti("Nothing", true);
        Window10TextWeight0.Props.Enabled = peremens.perevesti("Yes", true);
        Window10TextWeight0.Props.FontBold = peremens.perevesti("No", true);
        Window10TextWeight0.Props.FontFamily = peremens.perevesti("Microsoft Sans Serif", true);
        Window10TextWeight0.Props.FontItalic = peremens.perevesti("No", true);
        Window10TextWeight0.Props.FontSize = Conversions.ToInteger(peremens.perevesti("8", true));
        Window10TextWeight0.Props.FontStrikeout = peremens.perevesti("No", true);
        Window10TextWeight0.Props.FontUnderline = peremens.perevesti("No", true);
        Window10TextWeight0.Props.ForeColor = peremens.perevesti("Black", true);
        Window10TextWeight0.Props.HideSelection = peremens.perevesti("No", true);
        Window10TextWeight0.Props.Index = peremens.perevesti("0", true);
        Window10TextWeight0.Props.MaximumHeight = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10TextWeight0.Props.MaximumLength = Conversions.ToInteger(peremens.perevesti("32767", true));
        Window10TextWeight0.Props.MaximumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10TextWeight0.Props.MinimumHeight = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10TextWeight0.Props.MinimumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10TextWeight0.Props.MultiLine = peremens.perevesti("No", true);
        // Name "TextWeight" forms the key "Window1.TextWeight" used by the Click handler.
        Window10TextWeight0.Props.Name = peremens.perevesti("TextWeight", true);
        Window10TextWeight0.Props.PasswordChar = peremens.perevesti("", true);
        Window10TextWeight0.Props.ReadOnly = peremens.perevesti("No", true);
        Window10TextWeight0.Props.ScrollBars = peremens.perevesti("No", true);
        Window10TextWeight0.Props.SelectedText = peremens.perevesti("", true);
        Window10TextWeight0.Props.SelectionLength = peremens.perevesti("0", true);
        Window10TextWeight0.Props.SelectionStart = peremens.perevesti("1", true);
        Window10TextWeight0.Props.TabIndex = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10TextWeight0.Props.TabStop = peremens.perevesti("Yes", true);
        Window10TextWeight0.Props.Tag = peremens.perevesti("", true);
        // Default weight text is "100". With the default height of "1.50", the first click works
        // out 100 / 2.25, about 44.44, if Props.Square returns the square.
        Window10TextWeight0.Props.Text = peremens.perevesti("100", true);
        Window10TextWeight0.Props.TextPosition = peremens.perevesti("On left", true);
        Window10TextWeight0.Props.ToolTip = peremens.perevesti("", true);
        Window10TextWeight0.Props.WordWrap = peremens.perevesti("Yes", true);
        Window10TextWeight0.Props.X = Conversions.ToInteger(peremens.perevesti("7", true));
        Window10TextWeight0.Props.Y = Conversions.ToInteger(peremens.perevesti("22", true));
        Window10TextWeight0.Props.Height = Conversions.ToInteger(peremens.perevesti("20", true));
        Window10TextWeight0.Props.Width = Conversions.ToInteger(peremens.perevesti("75", true));
        Window10TextWeight0.Props.Visible = peremens.perevesti("Yes", true);
        Window10TextWeight0.Props.Height = Conversions.ToInteger(peremens.perevesti("20", true));
        Window10TextWeight0.Props.Width = Conversions.ToInteger(peremens.perevesti("75", true));
        peremens2.ProgressForm.ProgressBar1.Value = 51;
        // Height box settings mirror the weight box except for Name, Text and X. It spans 95 to
        // 170, and the button starts at 184, 14 pixels further on.
        Window10TextHeight0.Props.AllowInput = peremens.perevesti("All", true);
        Window10TextHeight0.Props.Anchor = peremens.perevesti("Left_top", true);
        Window10TextHeight0.Props.BackColor = peremens.perevesti("White", true);
        Window10TextHeight0.Props.BorderStyle = peremens.perevesti("3d", true);
        Window10TextHeight0.Props[true] = peremens.perevesti("Nothing", true);
        Window10TextHeight0.Props.Dock = peremens.perevesti("Nothing", true);
        Window10TextHeight0.Props.Enabled = peremens.perevesti("Yes", true);
        Window10TextHeight0.Props.FontBold = peremens.perevesti("No", true);
        Window10TextHeight0.Props.FontFamily = peremens.perevesti("Microsoft Sans Serif", true);
        Window10TextHeight0.Props.FontItalic = peremens.perevesti("No", true);
        Window10TextHeight0.Props.FontSize = Conversions.ToInteger(peremens.perevesti("8", true));
        Window10TextHeight0.Props.FontStrikeout = peremens.perevesti("No", true);
        Window10TextHeight0.Props.FontUnderline = peremens.perevesti("No", true);
        Window10TextHeight0.Props.ForeColor = peremens.perevesti("Black", true);
        Window10TextHeight0.Props.HideSelection = peremens.perevesti("No", true);
        Window10TextHeight0.Props.Index = peremens.perevesti("0", true);
        Window10TextHeight0.Props.MaximumHeight = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10TextHeight0.Props.MaximumLength = Conversions.ToInteger(peremens.perevesti("32767", true));
        Window10TextHeight0.Props.MaximumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10TextHeight0.Props.MinimumHeight = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10TextHeight0.Props.MinimumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10TextHeight0.Props.MultiLine = peremens.perevesti("No", true);
        Window10TextHeight0.Props.Name = peremens.perevesti("TextHeight", true);
        Window10TextHeight0.Props.PasswordChar = peremens.perevesti("", true);
        Window10TextHeight0.Props.ReadOnly = peremens.perevesti("No", true);
        Window10TextHeight0.Props.ScrollBars = peremens.perevesti("No", true);
        Window10TextHeight0.Props.SelectedText = peremens.perevesti("", true);
        Window10TextHeight0.Props.SelectionLength = peremens.perevesti("0", true);
        Window10TextHeight0.Props.SelectionStart = peremens.perevesti("1", true);
        Window10TextHeight0.Props.TabIndex = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10TextHeight0.Props.TabStop = peremens.perevesti("Yes", true);
        Window10TextHeight0.Props.Tag = peremens.perevesti("", true);
        Window10TextHeight0.Props.Text = peremens.perevesti("1.50", true);
        Window10TextHeight0.Props.TextPosition = peremens.perevesti("On left", true);
        Window10TextHeight0.Props.ToolTip = peremens.perevesti("", true);
        Window10TextHeight0.Props.WordWrap = peremens.perevesti("Yes", true);
        Window10TextHeight0.Props.X = Conversions.ToInteger(peremens.perevesti("95", true));
        Window10TextHeight0.Props.Y = Conversions.ToInteger(peremens.perevesti("22", true));
        Window10TextHeight0.Props.Height = Conversions.ToInteger(peremens.perevesti("20", true));
        Window10TextHeight0.Props.Width = Conversions.ToInteger(peremens.perevesti("75", true));
        Window10TextHeight0.Props.Visible = peremens.perevesti("Yes", true);
        Window10TextHeight0.Props.Height = Conversions.ToInteger(peremens.perevesti("20", true));
        Window10TextHeight0.Props.Width = Conversions.ToInteger(peremens.perevesti("75", true));
        peremens2.ProgressForm.ProgressBar1.Value = 54;
        // Button settings. At x 184 and width 75 it ends at 259, which is inside the 293-wide
        // window.
        Window10ButtonResult0.Props.Anchor = peremens.perevesti("Left_top", true);
        Window10ButtonResult0.Props.AutoEllipsis = peremens.perevesti("Yes", true);
        Window10ButtonResult0.Props.BackColor = peremens.perevesti("Nothing", true);
        Window10ButtonResult0.Props.BackgroundImage = peremens.perevesti("Nothing", true);
        Window10ButtonResult0.Props.BackgroundImageLayout = peremens.perevesti("Tile", true);
        Window10ButtonResult0.Props[true] = peremens.perevesti("Nothing", true);
        Window10ButtonResult0.Props.Cursor = peremens.perevesti("Default", true);
        Window10ButtonResult0.Props.Dock = peremens.perevesti("Nothing", true);
        Window10ButtonResult0.Props.Enabled = peremens.perevesti("Yes", true);
        Window10ButtonResult0.Props.FlatStyle = peremens.perevesti("Default", true);
        Window10ButtonResult0.Props.FontBold = peremens.perevesti("No", true);
        Window10ButtonResult0.Props.FontFamily = peremens.perevesti("Microsoft Sans Serif", true);
        Window10ButtonResult0.Props.FontItalic = peremens.perevesti("No", true);
        Window10ButtonResult0.Props.FontSize = Conversions.ToInteger(peremens.perevesti("8", true));
        Window10ButtonResult0.Props.FontStrikeout = peremens.perevesti("No", true);
        Window10ButtonResult0.Props.FontUnderline = peremens.perevesti("No", true);
        Window10ButtonResult0.Props.ForeColor = peremens.perevesti("Black", true);
        Window10ButtonResult0.Props.Image = peremens.perevesti("Nothing", true);
        Window10ButtonResult0.Props.ImageAlign = peremens.perevesti("Center", true);
        Window10ButtonResult0.Props.Index = peremens.perevesti("0", true);
        Window10ButtonResult0.Props.MaximumHeight = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10ButtonResult0.Props.MaximumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10ButtonResult0.Props.MinimumHeight = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10ButtonResult0.Props.MinimumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10ButtonResult0.Props.Name = peremens.perevesti("ButtonResult", true);
        Window10ButtonResult0.Props.PaddingBottom = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10ButtonResult0.Props.PaddingLeft = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10ButtonResult0.Props.PaddingRight = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10ButtonResult0.Props.PaddingTop = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10ButtonResult0.Props.TabIndex = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10ButtonResult0.Props.TabStop = peremens.perevesti("Yes", true);
        Window10ButtonResult0.Props.Tag = peremens.perevesti("", true);
        // The button caption is "Calculate". Clicking it runs Window10ButtonResult0_Click after
        // setup has finished.
        Window10ButtonResult0.Props.Text = peremens.perevesti("Calculate", true);
        Window10ButtonResult0.Props.TextAlign = peremens.perevesti("center", true);
        Window10ButtonResult0.Props.TextImageRelation = peremens.perevesti("Overlay", true);
        Window10ButtonResult0.Props.ToolTip = peremens.perevesti("", true);
        Window10ButtonResult0.Props.X = Conversions.ToInteger(peremens.perevesti("184", true));
        Window10ButtonResult0.Props.Y = Conversions.ToInteger(peremens.perevesti("18", true));
        Window10ButtonResult0.Props.Height = Conversions.ToInteger(peremens.perevesti("23", true));
        Window10ButtonResult0.Props.Width = Conversions.ToInteger(peremens.perevesti("75", true));
        Window10ButtonResult0.Props.Visible = peremens.perevesti("Yes", true);
        Window10ButtonResult0.Props.Height = Conversions.ToInteger(peremens.perevesti("23", true));
        Window10ButtonResult0.Props.Width = Conversions.ToInteger(peremens.perevesti("75", true));
        peremens2.ProgressForm.ProgressBar1.Value = 57;
        // First caption label, placed at (4, 8) above the weight box at (7, 22).
        Window10Label10.Props.Anchor = peremens.perevesti("Left_top", true);
        Window10Label10.Props.AutoEllipsis = peremens.perevesti("Yes", true);
        Window10Label10.Props.BackColor = peremens.perevesti("Nothing", true);
        Window10Label10.Props.BackgroundImage = peremens.perevesti("Nothing", true);
        Window10Label10.Props.BackgroundImageLayout = peremens.perevesti("Tile", true);
        Window10Label10.Props.BorderStyle = peremens.perevesti("Nothing", true);
        Window10Label10.Props[true] = peremens.perevesti("Nothing", true);
        Window10Label10.Props.Cursor = peremens.perevesti("Default", true);
        Window10Label10.Props.Dock = peremens.perevesti("Nothing", true);
        Window10Label10.Props.Enabled = peremens.perevesti("Yes", true);
        Window10Label10.Props.FontBold = peremens.perevesti("No", true);
        Window10Label10.Props.FontFamily = peremens.perevesti("Microsoft Sans Serif", true);
        Window10Label10.Props.FontItalic = peremens.perevesti("No", true);
        Window10Label10.Props.FontSize = Conversions.ToInteger(peremens.perevesti("8", true));
        Window10Label10.Props.FontStrikeout = peremens.perevesti("No", true);
        Window10Label10.Props.FontUnderline = peremens.perevesti("No", true);
        Window10Label10.Props.ForeColor = peremens.perevesti("Black", true);
        Window10Label10.Props.Image = peremens.perevesti("Nothing", true);
        Window10Label10.Props.ImageAlign = peremens.perevesti("Center", true);
        Window10Label10.Props.Index = peremens.perevesti("0", true);
        Window10Label10.Props.MaximumHeight = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Label10.Props.MaximumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Label10.Props.MinimumHeight = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Label10.Props.MinimumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Label10.Props.Name = peremens.perevesti("Label1", true);
        Window10Label10.Props.PaddingBottom = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Label10.Props.PaddingLeft = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Label10.Props.PaddingRight = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Label10.Props.PaddingTop = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Label10.Props.TabIndex = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Label10.Props.TabStop = peremens.perevesti("Yes", true);
        Window10Label10.Props.Tag = peremens.perevesti("", true);
        // The caption text names the unit the weight box expects, "Weight, kg".
        Window10Label10.Props.Text = peremens.perevesti("Weight, kg", true);
        Window10Label10.Props.TextAlign = peremens.perevesti("center", true);
        Window10Label10.Props.ToolTip = peremens.perevesti("", true);
        Window10Label10.Props.X = Conversions.ToInteger(peremens.perevesti("4", true));
        Window10Label10.Props.Y = Conversions.ToInteger(peremens.perevesti("8", true));
        Window10Label10.Props.Height = Conversions.ToInteger(peremens.perevesti("13", true));
        Window10Label10.Props.Width = Conversions.ToInteger(peremens.perevesti("75", true));
        Window10Label10.Props.Visible = peremens.perevesti("Yes", true);
        Window10Label10.Props.Height = Conversions.ToInteger(peremens.perevesti("13", true));
        Window10Label10.Props.Width = Conversions.ToInteger(peremens.perevesti("75", true));
        peremens2.ProgressForm.ProgressBar1.Value = 59;
        // Second caption label, placed at (97, 7) above the height box at (95, 22).
        Window10Label20.Props.Anchor = peremens.perevesti("Left_top", true);
        Window10Label20.Props.AutoEllipsis = peremens.perevesti("Yes", true);
        Window10Label20.Props.BackColor = peremens.perevesti("Nothing", true);
        Window10Label20.Props.BackgroundImage = peremens.perevesti("Nothing", true);
        Window10Label20.Props.BackgroundImageLayout = peremens.perevesti("Tile", true);
        Window10Label20.Props.BorderStyle = peremens.perevesti("Nothing", true);
        Window10Label20.Props[true] = peremens.perevesti("Nothing", true);
        Window10Label20.Props.Cursor = peremens.perevesti("Default", true);
        Window10Label20.Props.Dock = peremens.perevesti("Nothing", true);
        Window10Label20.Props.Enabled = peremens.perevesti("Yes", true);
        Window10Label20.Props.FontBold = peremens.perevesti("No", true);
        Window10Label20.Props.FontFamily = peremens.perevesti("Microsoft Sans Serif", true);
        Window10Label20.Props.FontItalic = peremens.perevesti("No", true);
        Window10Label20.Props.FontSize = Conversions.ToInteger(peremens.perevesti("8", true));
        Window10Label20.Props.FontStrikeout = peremens.perevesti("No", true);
        Window10Label20.Props.FontUnderline = peremens.perevesti("No", true);
        Window10Label20.Props.ForeColor = peremens.perevesti("Black", true);
        Window10Label20.Props.Image = peremens.perevesti("Nothing", true);
        Window10Label20.Props.ImageAlign = peremens.perevesti("Center", true);
        Window10Label20.Props.Index = peremens.perevesti("0", true);
        Window10Label20.Props.MaximumHeight = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Label20.Props.MaximumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Label20.Props.MinimumHeight = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Label20.Props.MinimumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Label20.Props.Name = peremens.perevesti("Label2", true);
        Window10Label20.Props.PaddingBottom = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Label20.Props.PaddingLeft = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Label20.Props.PaddingRight = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Label20.Props.PaddingTop = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Label20.Props.TabIndex = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10Label20.Props.TabStop = peremens.perevesti("Yes", true);
        Window10Label20.Props.Tag = peremens.perevesti("", true);
        // The caption text names the unit the height box expects, "Height, m".
        Window10Label20.Props.Text = peremens.perevesti("Height, m", true);
        Window10Label20.Props.TextAlign = peremens.perevesti("center", true);
        Window10Label20.Props.ToolTip = peremens.perevesti("", true);
        Window10Label20.Props.X = Conversions.ToInteger(peremens.perevesti("97", true));
        Window10Label20.Props.Y = Conversions.ToInteger(peremens.perevesti("7", true));
        Window10Label20.Props.Height = Conversions.ToInteger(peremens.perevesti("13", true));
        Window10Label20.Props.Width = Conversions.ToInteger(peremens.perevesti("75", true));
        Window10Label20.Props.Visible = peremens.perevesti("Yes", true);
        Window10Label20.Props.Height = Conversions.ToInteger(peremens.perevesti("13", true));
        Window10Label20.Props.Width = Conversions.ToInteger(peremens.perevesti("75", true));
        peremens2.ProgressForm.ProgressBar1.Value = 62;
        // Result label settings. It spans x 15 to 277 (15 + 262) and y 50 to 77 (50 + 27), across
        // almost the whole width of the window.
        Window10LabelResult0.Props.Anchor = peremens.perevesti("Left_top", true);
        Window10LabelResult0.Props.AutoEllipsis = peremens.perevesti("Yes", true);
        Window10LabelResult0.Props.BackColor = peremens.perevesti("Nothing", true);
        Window10LabelResult0.Props.BackgroundImage = peremens.perevesti("Nothing", true);
        Window10LabelResult0.Props.BackgroundImageLayout = peremens.perevesti("Tile", true);
        Window10LabelResult0.Props.BorderStyle = peremens.perevesti("Nothing", true);
        Window10LabelResult0.Props[true] = peremens.perevesti("Nothing", true);
        Window10LabelResult0.Props.Cursor = peremens.perevesti("Default", true);
        Window10LabelResult0.Props.Dock = peremens.perevesti("Nothing", true);
        Window10LabelResult0.Props.Enabled = peremens.perevesti("Yes", true);
        Window10LabelResult0.Props.FontBold = peremens.perevesti("No", true);
        Window10LabelResult0.Props.FontFamily = peremens.perevesti("Microsoft Sans Serif", true);
        Window10LabelResult0.Props.FontItalic = peremens.perevesti("No", true);
        Window10LabelResult0.Props.FontSize = Conversions.ToInteger(peremens.perevesti("8", true));
        Window10LabelResult0.Props.FontStrikeout = peremens.perevesti("No", true);
        Window10LabelResult0.Props.FontUnderline = peremens.perevesti("No", true);
        Window10LabelResult0.Props.ForeColor = peremens.perevesti("Black", true);
        Window10LabelResult0.Props.Image = peremens.perevesti("Nothing", true);
        Window10LabelResult0.Props.ImageAlign = peremens.perevesti("Center", true);
        Window10LabelResult0.Props.Index = peremens.perevesti("0", true);
        Window10LabelResult0.Props.MaximumHeight = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10LabelResult0.Props.MaximumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10LabelResult0.Props.MinimumHeight = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10LabelResult0.Props.MinimumWidth = Conversions.ToInteger(peremens.perevesti("0", true));
        // Name "LabelResult" forms the key the Click handler uses to write its message.
        Window10LabelResult0.Props.Name = peremens.perevesti("LabelResult", true);
        Window10LabelResult0.Props.PaddingBottom = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10LabelResult0.Props.PaddingLeft = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10LabelResult0.Props.PaddingRight = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10LabelResult0.Props.PaddingTop = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10LabelResult0.Props.TabIndex = Conversions.ToInteger(peremens.perevesti("0", true));
        Window10LabelResult0.Props.TabStop = peremens.perevesti("Yes", true);
        Window10LabelResult0.Props.Tag = peremens.perevesti("", true);
        // "Label3" stays on screen until the first completed click replaces it.
        Window10LabelResult0.Props.Text = peremens.perevesti("Label3", true);
        Window10LabelResult0.Props.TextAlign = peremens.perevesti("center", true);
        Window10LabelResult0.Props.ToolTip = peremens.perevesti("", true);
        Window10LabelResult0.Props.X = Conversions.ToInteger(peremens.perevesti("15", true));
        Window10LabelResult0.Props.Y = Conversions.ToInteger(peremens.perevesti("50", true));
        Window10LabelResult0.Props.Height = Conversions.ToInteger(peremens.perevesti("27", true));
        Window10LabelResult0.Props.Width = Conversions.ToInteger(peremens.perevesti("262", true));
        Window10LabelResult0.Props.Visible = peremens.perevesti("Yes", true);
        Window10LabelResult0.Props.Height = Conversions.ToInteger(peremens.perevesti("27", true));
        Window10LabelResult0.Props.Width = Conversions.ToInteger(peremens.perevesti("262", true));
        peremens2.ProgressForm.ProgressBar1.Value = 65;
        // The memory object gets only a handful of settings. Its Value starts as the text
        // perevesti returns for an empty string, and the Click handler overwrites it.
        Window10MemoryResult0.Props.Enabled = peremens.perevesti("Yes", true);
        Window10MemoryResult0.Props.Index = peremens.perevesti("0", true);
        // Name "MemoryResult" forms the key "Window1.MemoryResult" that the Click handler both
        // writes and reads.
        Window10MemoryResult0.Props.Name = peremens.perevesti("MemoryResult", true);
        Window10MemoryResult0.Props.Tag = peremens.perevesti("", true);
        Window10MemoryResult0.Props.X = Conversions.ToInteger(peremens.perevesti("8", true));
        Window10MemoryResult0.Props.Y = Conversions.ToInteger(peremens.perevesti("8", true));
        Window10MemoryResult0.Props.Value = peremens.perevesti("", true);
        peremens2.ProgressForm.ProgressBar1.Value = 68;
        // The second form and its helpers get only a Name, assigned directly without perevesti.
        // Each helper's Name repeats the string used in the static constructor and in its Poleznie
        // model.
        _Useful_objects0_Useful_objects0.Props.Name = "_Useful objects";
        peremens2.ProgressForm.ProgressBar1.Value = 71;
        _Useful_objects0_Screen0.Props.Name = "_Screen";
        peremens2.ProgressForm.ProgressBar1.Value = 74;
        _Useful_objects0_Files_and_paths0.Props.Name = "_Files and paths";
        peremens2.ProgressForm.ProgressBar1.Value = 77;
        _Useful_objects0_Interrupts0.Props.Name = "_Interrupts";
        peremens2.ProgressForm.ProgressBar1.Value = 80;
        _Useful_objects0_System0.Props.Name = "_System";
        peremens2.ProgressForm.ProgressBar1.Value = 83;
        _Useful_objects0_Registry0.Props.Name = "_Registry";
        peremens2.ProgressForm.ProgressBar1.Value = 86;
        _Useful_objects0_Call_event0.Props.Name = "_Call event";
        peremens2.ProgressForm.ProgressBar1.Value = 88;
        _Useful_objects0_Text0.Props.Name = "_Text";
        peremens2.ProgressForm.ProgressBar1.Value = 91;
        _Useful_objects0_Show_messange0.Props.Name = "_Show messange";
        peremens2.ProgressForm.ProgressBar1.Value = 94;
        _Useful_objects0_Date0.Props.Name = "_Date";
        peremens2.ProgressForm.ProgressBar1.Value = 97;
        _Useful_objects0_Advanced_tools0.Props.Name = "_Advanced tools";
        // Load runs only after every property has been applied, window first and then its children
        // in registration order. The second form and its helpers are not loaded here.
        Window10Window10.Load();
        Window10TextWeight0.Load();
        Window10TextHeight0.Load();
        Window10ButtonResult0.Load();
        Window10Label10.Load();
        Window10Label20.Load();
        Window10LabelResult0.Load();
        Window10MemoryResult0.Load();
        // GetAllObjects runs after all loads and before the flag is cleared, so anything it
        // triggers still sees initialization in progress.
        peremens.RunProj.GetAllObjects();
        // Clearing the flag here makes the Click handler live. It also lets the create handlers
        // raised next run as normal, not as part of setup.
        peremens.RunProj.isINITIALIZATED = false;
        // Create events are raised for the children first and for the window last, so the window's
        // create handler runs after each of its controls has received its own.
        Window10TextWeight0.RaiseCreate();
        Window10TextHeight0.RaiseCreate();
        Window10ButtonResult0.RaiseCreate();
        Window10Label10.RaiseCreate();
        Window10Label20.RaiseCreate();
        Window10LabelResult0.RaiseCreate();
        Window10MemoryResult0.RaiseCreate();
        Window10Window10.RaiseCreate();
        // Hidden only on normal completion. If any earlier step throws, the progress window stays
        // visible.
        peremens2.ProgressForm.Hide();
    }

    /// <summary>
    /// Ends the application when the main window is disposed while its MainForm setting counts as
    /// yes under DaOrNet. Otherwise disposal does nothing further here.
    /// </summary>
    public static void Window10Window10_DisposedEnd(object sender, EventArgs e)
    {
        if (peremens.DaOrNet(Window10Window10.Props.MainForm))
        {
            // isCLOSING is set before Application.Exit. Exit raises FormClosing on each open form,
            // and FormClosingNado treats a true isCLOSING as permission to exit instead of
            // cancelling and hiding.
            NewLateBinding.LateSet(peremens2.proj, null, "isCLOSING", new object[] { true }, null, null);
            Application.Exit();
        }
    }

    /// <summary>
    /// Handles the main window's close request with three outcomes, checked in order: cancel when
    /// ForbidClose is yes, hide and exit when the window is the main form or the project is
    /// closing, and otherwise cancel and hide.
    /// </summary>
    public static void Window10Window10_FormClosingNado(object sender, FormClosingEventArgs e)
    {
        // ForbidClose is checked before everything else, so a forbidden close is cancelled even
        // when isCLOSING is set. In that case Application.Exit is cancelled as well.
        if (peremens.DaOrNet(Window10Window10.Props.ForbidClose))
        {
            e.Cancel = true;
            return;
        }
        // MainForm is uppercased and compared with the uppercased result of peremens.trans on a
        // fixed literal, which makes the match insensitive to letter case. OrObject evaluates both
        // operands, so proj.isCLOSING is read late-bound even when the comparison already matched,
        // and ToBoolean converts the combined result.
        if (Conversions.ToBoolean(Operators.OrObject(
            Operators.CompareString(Strings.UCase(Window10Window10.Props.MainForm), Strings.UCase(peremens.trans("Да", false, false, false, false)), false) == 0,
            NewLateBinding.LateGet(peremens2.proj, null, "isCLOSING", new object[0], null, null, null))))
        {
            // The window is hidden before Application.Exit, so it disappears at once while the
            // other forms receive their own FormClosing calls.
            Window10Window10.Hide();
            Application.Exit();
            return;
        }
        // Any other case keeps the form alive: the close is cancelled and the window is only
        // hidden, so the same instance and its state remain available to show again.
        e.Cancel = true;
        Window10Window10.Hide();
    }

    /// <summary>
    /// A true result from peremens.TextBoxAllow marks the key as handled, which stops the TextBox
    /// from inserting the character. A false result lets it through.
    /// </summary>
    public static void Window10TextWeight0_KeyPressNado(object sender, KeyPressEventArgs e)
    {
        e.Handled = peremens.TextBoxAllow(sender, e);
    }

    /// <summary>
    /// Same filter as the weight box. Both boxes share one rule for which keys are accepted.
    /// </summary>
    public static void Window10TextHeight0_KeyPressNado(object sender, KeyPressEventArgs e)
    {
        e.Handled = peremens.TextBoxAllow(sender, e);
    }

    /// <summary>
    /// Second-form counterpart of Window10Window10_DisposedEnd, reading the second form's own
    /// MainForm. Initial sets only Name on that form's Props, so this outcome depends on the Props
    /// default.
    /// </summary>
    public static void _Useful_objects0_Useful_objects0_DisposedEnd(object sender, EventArgs e)
    {
        if (peremens.DaOrNet(_Useful_objects0_Useful_objects0.Props.MainForm))
        {
            // As in the main window's handler, isCLOSING is raised before Exit so the other forms'
            // closing handlers let the shutdown through.
            NewLateBinding.LateSet(peremens2.proj, null, "isCLOSING", new object[] { true }, null, null);
            Application.Exit();
        }
    }

    /// <summary>
    /// Second-form counterpart of Window10Window10_FormClosingNado, with the same three outcomes.
    /// The ForbidClose and MainForm values it reads come from the second form's Props.
    /// </summary>
    public static void _Useful_objects0_Useful_objects0_FormClosingNado(object sender, FormClosingEventArgs e)
    {
        if (peremens.DaOrNet(_Useful_objects0_Useful_objects0.Props.ForbidClose))
        {
            e.Cancel = true;
            return;
        }
        if (Conversions.ToBoolean(Operators.OrObject(
            Operators.CompareString(Strings.UCase(_Useful_objects0_Useful_objects0.Props.MainForm), Strings.UCase(peremens.trans("Да", false, false, false, false)), false) == 0,
            NewLateBinding.LateGet(peremens2.proj, null, "isCLOSING", new object[0], null, null, null))))
        {
            _Useful_objects0_Useful_objects0.Hide();
            Application.Exit();
            return;
        }
        // When the second form is not the main form and the project is not closing, closing it
        // only hides it.
        e.Cancel = true;
        _Useful_objects0_Useful_objects0.Hide();
    }

    /// <summary>
    /// Computes the quotient and shows a verdict. It reads the inputs and writes the outputs
    /// through GetObjFromUniqName keys, not through the static fields, so it acts on whatever
    /// objects the project maps to those keys.
    /// </summary>
    public static void Window10ButtonResult0_Click(object sender, EventArgs e)
    {
        // Returns without creating PropertysSobyt while Initial is running. A click delivered
        // during setup therefore leaves MemoryResult and LabelResult untouched.
        if (peremens.RunProj.isINITIALIZATED)
        {
            return;
        }
        // Created before any work and finished with Zavershit at the end, so this object spans the
        // whole handler. It receives the button's model, the event arguments and the event name
        // "Click".
        PropertysSobyt propertysSobyt = new PropertysSobyt(Window10ButtonResult0.MyObj, e, null, "Click");

        NewLateBinding.LateSetComplex(NewLateBinding.LateGet(peremens.RunProj.GetObjFromUniqName("Window1.MemoryResult"), null, "Props", new object[0], null, null, null), null, "Value", new object[]
        {
            peremens.ToDouble(Conversions.ToString(NewLateBinding.LateGet(NewLateBinding.LateGet(peremens.RunProj.GetObjFromUniqName("Window1.TextWeight"), null, "Props", new object[0], null, null, null), null, "Text", new object[0], null, null, null)))
            / peremens.ToDouble(Conversions.ToString(Props.Square(Conversions.ToString(NewLateBinding.LateGet(NewLateBinding.LateGet(peremens.RunProj.GetObjFromUniqName("Window1.TextHeight"), null, "Props", new object[0], null, null, null), null, "Text", new object[0], null, null, null)))))
        }, null, null, false, true);

        if (peremens.returnBoolean(Conversions.ToString(
            peremens.ToDouble(Conversions.ToString(NewLateBinding.LateGet(NewLateBinding.LateGet(peremens.RunProj.GetObjFromUniqName("Window1.MemoryResult"), null, "Props", new object[0], null, null, null), null, "Value", new object[0], null, null, null))) < peremens.ToDouble("20"))))
        {
            // Shown for values under 20; for example 50 kg at 1.70 m gives 50 / 2.89, about 17.3.
            NewLateBinding.LateSetComplex(NewLateBinding.LateGet(peremens.RunProj.GetObjFromUniqName("Window1.LabelResult"), null, "Props", new object[0], null, null, null), null, "Text", new object[]
            {
                "You have a lack of weight"
            }, null, null, false, true);
        }
        else if (peremens.returnBoolean(Conversions.ToString(
            peremens.ToDouble(Conversions.ToString(NewLateBinding.LateGet(NewLateBinding.LateGet(peremens.RunProj.GetObjFromUniqName("Window1.MemoryResult"), null, "Props", new object[0], null, null, null), null, "Value", new object[0], null, null, null))) >= peremens.ToDouble("20")
            & peremens.ToDouble(Conversions.ToString(NewLateBinding.LateGet(NewLateBinding.LateGet(peremens.RunProj.GetObjFromUniqName("Window1.MemoryResult"), null, "Props", new object[0], null, null, null), null, "Value", new object[0], null, null, null))) <= peremens.ToDouble("25"))))
        {
            NewLateBinding.LateSetComplex(NewLateBinding.LateGet(peremens.RunProj.GetObjFromUniqName("Window1.LabelResult"), null, "Props", new object[0], null, null, null), null, "Text", new object[]
            {
                "Your weight is normal"
            }, null, null, false, true);
        }
        else
        {
            // Everything else lands here, including values above 25 such as the defaults' 44.44.
            // It also covers any value for which both earlier comparisons come out false.
            NewLateBinding.LateSetComplex(NewLateBinding.LateGet(peremens.RunProj.GetObjFromUniqName("Window1.LabelResult"), null, "Props", new object[0], null, null, null), null, "Text", new object[]
            {
                "You are fat!"
            }, null, null, false, true);
        }

        // Called after exactly one of the three messages has been written. It closes the
        // PropertysSobyt started at the top of the handler.
        propertysSobyt.Zavershit();
    }
}
