/*
 * Turns calls on the control's event interface into .NET events raised by an AxMetaDraw. The
 * control calls a method of AxMetaDrawEventMulticaster. That method copies the call's values into
 * a new object of the matching argument class and hands it to the parent's Raise method, with the
 * parent as sender. Once that method returns, each by-reference parameter is written back from its
 * field. The only state is the parent reference, fixed when the multicaster is built. Argument
 * objects live for one call only. Click, DblClick and Scroll carry no values and pass
 * EventArgs.Empty.
 */
namespace AxMetaDrawLib
{
    using System;

    /// <summary>
    /// The argument class and delegate of each control event that carries values. The fields are named
    /// as the event's parameters, in lower case; a by-reference parameter is copied back to the control
    /// from its field once the handlers have run.
    /// </summary>
    public delegate void _DMetaDrawEvents_KeyDownEventHandler(object sender, _DMetaDrawEvents_KeyDownEvent e);

    /// <summary>
    /// Plain holder with public mutable fields, not derived from EventArgs, so handlers change the
    /// outcome by assigning to the fields. Only keyCode is copied back to the control; a change to
    /// shift is dropped.
    /// </summary>
    public class _DMetaDrawEvents_KeyDownEvent
    {
        public short keyCode;
        public short shift;

        /// <summary>
        /// Stores the values exactly as received; nothing is validated or converted.
        /// </summary>
        public _DMetaDrawEvents_KeyDownEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    public delegate void _DMetaDrawEvents_KeyPressEventHandler(object sender, _DMetaDrawEvents_KeyPressEvent e);

    /// <summary>
    /// keyAscii is the only field and it is copied back, so a handler that assigns it changes the
    /// value the control continues with.
    /// </summary>
    public class _DMetaDrawEvents_KeyPressEvent
    {
        public short keyAscii;

        public _DMetaDrawEvents_KeyPressEvent(short keyAscii)
        {
            this.keyAscii = keyAscii;
        }
    }

    public delegate void _DMetaDrawEvents_KeyUpEventHandler(object sender, _DMetaDrawEvents_KeyUpEvent e);

    /// <summary>
    /// Same shape as the key-down arguments. Again only keyCode is written back after the handlers
    /// run.
    /// </summary>
    public class _DMetaDrawEvents_KeyUpEvent
    {
        public short keyCode;
        public short shift;

        public _DMetaDrawEvents_KeyUpEvent(short keyCode, short shift)
        {
            this.keyCode = keyCode;
            this.shift = shift;
        }
    }

    public delegate void _DMetaDrawEvents_MouseDownEventHandler(object sender, _DMetaDrawEvents_MouseDownEvent e);

    /// <summary>
    /// All four fields are copied in but none is read back, so assigning to them inside a handler
    /// has no effect on the control.
    /// </summary>
    public class _DMetaDrawEvents_MouseDownEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DMetaDrawEvents_MouseDownEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DMetaDrawEvents_MouseMoveEventHandler(object sender, _DMetaDrawEvents_MouseMoveEvent e);

    /// <summary>
    /// Like the other mouse arguments, these values are one-way: the multicaster never reads them
    /// after the handlers run.
    /// </summary>
    public class _DMetaDrawEvents_MouseMoveEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DMetaDrawEvents_MouseMoveEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DMetaDrawEvents_MouseUpEventHandler(object sender, _DMetaDrawEvents_MouseUpEvent e);

    public class _DMetaDrawEvents_MouseUpEvent
    {
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DMetaDrawEvents_MouseUpEvent(short button, short shift, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DMetaDrawEvents_ChangeEventHandler(object sender, _DMetaDrawEvents_ChangeEvent e);

    /// <summary>
    /// changeType arrives as a raw short. Comparing it with a member of an int-based enum needs an
    /// explicit cast. It is not copied back.
    /// </summary>
    public class _DMetaDrawEvents_ChangeEvent
    {
        public short changeType;

        public _DMetaDrawEvents_ChangeEvent(short changeType)
        {
            this.changeType = changeType;
        }
    }

    public delegate void _DMetaDrawEvents_HitObjectEventHandler(object sender, _DMetaDrawEvents_HitObjectEvent e);

    /// <summary>
    /// Carries only the point; changes to x or y are not passed back.
    /// </summary>
    public class _DMetaDrawEvents_HitObjectEvent
    {
        public int x;
        public int y;

        public _DMetaDrawEvents_HitObjectEvent(int x, int y)
        {
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DMetaDrawEvents_OnHotSpotEventHandler(object sender, _DMetaDrawEvents_OnHotSpotEvent e);

    /// <summary>
    /// state is the one field returned to the control after the handlers. x and y are input only.
    /// </summary>
    public class _DMetaDrawEvents_OnHotSpotEvent
    {
        public int x;
        public int y;
        public short state;

        public _DMetaDrawEvents_OnHotSpotEvent(int x, int y, short state)
        {
            this.x = x;
            this.y = y;
            this.state = state;
        }
    }

    public delegate void _DMetaDrawEvents_ExportEventHandler(object sender, _DMetaDrawEvents_ExportEvent e);

    /// <summary>
    /// objNum identifies the object as the control passed it and is input only. state is written
    /// back once the handlers return.
    /// </summary>
    public class _DMetaDrawEvents_ExportEvent
    {
        public int objNum;
        public short state;

        public _DMetaDrawEvents_ExportEvent(int objNum, short state)
        {
            this.objNum = objNum;
            this.state = state;
        }
    }

    public delegate void _DMetaDrawEvents_DropFileEventHandler(object sender, _DMetaDrawEvents_DropFileEvent e);

    /// <summary>
    /// fIndex is the only field written back. fName is a reference to the string the control
    /// supplied and may be whatever the caller passed, including null.
    /// </summary>
    public class _DMetaDrawEvents_DropFileEvent
    {
        public int x;
        public int y;
        public string fName;
        public short fIndex;

        public _DMetaDrawEvents_DropFileEvent(int x, int y, string fName, short fIndex)
        {
            this.x = x;
            this.y = y;
            this.fName = fName;
            this.fIndex = fIndex;
        }
    }

    public delegate void _DMetaDrawEvents_MouseWheelEventHandler(object sender, _DMetaDrawEvents_MouseWheelEvent e);

    /// <summary>
    /// delta is a short like button and shift. No field is written back, so this event can only be
    /// observed, not altered.
    /// </summary>
    public class _DMetaDrawEvents_MouseWheelEvent
    {
        public short button;
        public short shift;
        public short delta;
        public int x;
        public int y;

        public _DMetaDrawEvents_MouseWheelEvent(short button, short shift, short delta, int x, int y)
        {
            this.button = button;
            this.shift = shift;
            this.delta = delta;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DMetaDrawEvents_OLEDragDropEventHandler(object sender, _DMetaDrawEvents_OLEDragDropEvent e);

    /// <summary>
    /// data and effect are both written back after the handlers. Replacing data with another
    /// object, or with null, hands that reference to the control. button, shift, x and y are input
    /// only.
    /// </summary>
    public class _DMetaDrawEvents_OLEDragDropEvent
    {
        public MetaDrawLib.MDDataObject data;
        public int effect;
        public short button;
        public short shift;
        public int x;
        public int y;

        public _DMetaDrawEvents_OLEDragDropEvent(MetaDrawLib.MDDataObject data, int effect, short button, short shift, int x, int y)
        {
            this.data = data;
            this.effect = effect;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
        }
    }

    public delegate void _DMetaDrawEvents_OLEDragOverEventHandler(object sender, _DMetaDrawEvents_OLEDragOverEvent e);

    /// <summary>
    /// Only data and effect are written back. state is a plain input parameter, so a handler's
    /// change to it is lost.
    /// </summary>
    public class _DMetaDrawEvents_OLEDragOverEvent
    {
        public MetaDrawLib.MDDataObject data;
        public int effect;
        public short button;
        public short shift;
        public int x;
        public int y;
        public short state;

        public _DMetaDrawEvents_OLEDragOverEvent(MetaDrawLib.MDDataObject data, int effect, short button, short shift, int x, int y, short state)
        {
            this.data = data;
            this.effect = effect;
            this.button = button;
            this.shift = shift;
            this.x = x;
            this.y = y;
            this.state = state;
        }
    }

    public delegate void _DMetaDrawEvents_OLEGiveFeedbackEventHandler(object sender, _DMetaDrawEvents_OLEGiveFeedbackEvent e);

    /// <summary>
    /// effect is input only here because the interface passes it by value. defaultCursors is the
    /// value returned to the control.
    /// </summary>
    public class _DMetaDrawEvents_OLEGiveFeedbackEvent
    {
        public int effect;
        public bool defaultCursors;

        public _DMetaDrawEvents_OLEGiveFeedbackEvent(int effect, bool defaultCursors)
        {
            this.effect = effect;
            this.defaultCursors = defaultCursors;
        }
    }

    public delegate void _DMetaDrawEvents_OLEStartDragEventHandler(object sender, _DMetaDrawEvents_OLEStartDragEvent e);

    /// <summary>
    /// Both fields are by-reference parameters, so both data and allowedEffects are returned to the
    /// control after the handlers run.
    /// </summary>
    public class _DMetaDrawEvents_OLEStartDragEvent
    {
        public MetaDrawLib.MDDataObject data;
        public int allowedEffects;

        public _DMetaDrawEvents_OLEStartDragEvent(MetaDrawLib.MDDataObject data, int allowedEffects)
        {
            this.data = data;
            this.allowedEffects = allowedEffects;
        }
    }

    public delegate void _DMetaDrawEvents_OLESetDataEventHandler(object sender, _DMetaDrawEvents_OLESetDataEvent e);

    /// <summary>
    /// Nothing is written back. Handlers can still act on the data object itself, since the field
    /// holds the same reference the control passed.
    /// </summary>
    public class _DMetaDrawEvents_OLESetDataEvent
    {
        public MetaDrawLib.MDDataObject data;
        public short dataFormat;

        public _DMetaDrawEvents_OLESetDataEvent(MetaDrawLib.MDDataObject data, short dataFormat)
        {
            this.data = data;
            this.dataFormat = dataFormat;
        }
    }

    public delegate void _DMetaDrawEvents_OLECompleteDragEventHandler(object sender, _DMetaDrawEvents_OLECompleteDragEvent e);

    /// <summary>
    /// effect is copied back, so a handler's assignment replaces the value in the control's
    /// variable.
    /// </summary>
    public class _DMetaDrawEvents_OLECompleteDragEvent
    {
        public int effect;

        public _DMetaDrawEvents_OLECompleteDragEvent(int effect)
        {
            this.effect = effect;
        }
    }

    public delegate void _DMetaDrawEvents_HitObjectDoubleEventHandler(object sender, _DMetaDrawEvents_HitObjectDoubleEvent e);

    /// <summary>
    /// Input only, like the single hit-object arguments; x and y are not returned.
    /// </summary>
    public class _DMetaDrawEvents_HitObjectDoubleEvent
    {
        public int x;
        public int y;

        public _DMetaDrawEvents_HitObjectDoubleEvent(int x, int y)
        {
            this.x = x;
            this.y = y;
        }
    }

    /// <summary>
    /// The sink that the control fires its events into: each call becomes the matching Raise method of
    /// the AxMetaDraw that created it, with that AxMetaDraw as the sender.
    /// </summary>
    public class AxMetaDrawEventMulticaster : MetaDrawLib._DMetaDrawEvents
    {
        /// <summary>
        /// Set once by the constructor and never replaced. Every method dereferences it without a
        /// check, so it must not be null when the control fires an event.
        /// </summary>
        private AxMetaDraw parent;

        public AxMetaDrawEventMulticaster(AxMetaDraw parent)
        {
            this.parent = parent;
        }

        /// <summary>
        /// Events without values reuse the shared EventArgs.Empty instance instead of allocating
        /// arguments.
        /// </summary>
        public virtual void Click()
        {
            this.parent.RaiseOnClickEvent(this.parent, EventArgs.Empty);
        }

        public virtual void DblClick()
        {
            this.parent.RaiseOnDblClick(this.parent, EventArgs.Empty);
        }

        /// <summary>
        /// Example: the control passes keyCode 65 and a handler sets e.keyCode = 0. After the Raise
        /// call returns, the caller's keyCode becomes 0. If no handler touches it, 65 goes back
        /// unchanged.
        /// </summary>
        public virtual void KeyDown(ref short keyCode, short shift)
        {
            _DMetaDrawEvents_KeyDownEvent keyDownEvent = new _DMetaDrawEvents_KeyDownEvent(keyCode, shift);
            this.parent.RaiseOnKeyDownEvent(this.parent, keyDownEvent);
            // Must come after the Raise call; copying earlier would return the value from before
            // the handlers ran.
            keyCode = keyDownEvent.keyCode;
        }

        /// <summary>
        /// The same pattern as KeyDown: build the argument, raise, then copy the possibly changed
        /// keyAscii into the ref parameter.
        /// </summary>
        public virtual void KeyPress(ref short keyAscii)
        {
            _DMetaDrawEvents_KeyPressEvent keyPressEvent = new _DMetaDrawEvents_KeyPressEvent(keyAscii);
            this.parent.RaiseOnKeyPressEvent(this.parent, keyPressEvent);
            keyAscii = keyPressEvent.keyAscii;
        }

        public virtual void KeyUp(ref short keyCode, short shift)
        {
            _DMetaDrawEvents_KeyUpEvent keyUpEvent = new _DMetaDrawEvents_KeyUpEvent(keyCode, shift);
            this.parent.RaiseOnKeyUpEvent(this.parent, keyUpEvent);
            keyCode = keyUpEvent.keyCode;
        }

        /// <summary>
        /// No ref parameters, so the argument object is simply discarded after raising.
        /// </summary>
        public virtual void MouseDown(short button, short shift, int x, int y)
        {
            _DMetaDrawEvents_MouseDownEvent mouseDownEvent = new _DMetaDrawEvents_MouseDownEvent(button, shift, x, y);
            this.parent.RaiseOnMouseDownEvent(this.parent, mouseDownEvent);
        }

        public virtual void MouseMove(short button, short shift, int x, int y)
        {
            _DMetaDrawEvents_MouseMoveEvent mouseMoveEvent = new _DMetaDrawEvents_MouseMoveEvent(button, shift, x, y);
            this.parent.RaiseOnMouseMoveEvent(this.parent, mouseMoveEvent);
        }

        public virtual void MouseUp(short button, short shift, int x, int y)
        {
            _DMetaDrawEvents_MouseUpEvent mouseUpEvent = new _DMetaDrawEvents_MouseUpEvent(button, shift, x, y);
            this.parent.RaiseOnMouseUpEvent(this.parent, mouseUpEvent);
        }

        public virtual void Scroll()
        {
            this.parent.RaiseOnScroll(this.parent, EventArgs.Empty);
        }

        /// <summary>
        /// The short is forwarded as is; no range check or enum conversion happens here.
        /// </summary>
        public virtual void Change(short changeType)
        {
            _DMetaDrawEvents_ChangeEvent changeEvent = new _DMetaDrawEvents_ChangeEvent(changeType);
            this.parent.RaiseOnChange(this.parent, changeEvent);
        }

        public virtual void HitObject(int x, int y)
        {
            _DMetaDrawEvents_HitObjectEvent hitObjectEvent = new _DMetaDrawEvents_HitObjectEvent(x, y);
            this.parent.RaiseOnHitObject(this.parent, hitObjectEvent);
        }

        /// <summary>
        /// If several handlers assign state, the caller receives whatever the field holds when the
        /// Raise call returns.
        /// </summary>
        public virtual void OnHotSpot(int x, int y, ref short state)
        {
            _DMetaDrawEvents_OnHotSpotEvent onHotSpotEvent = new _DMetaDrawEvents_OnHotSpotEvent(x, y, state);
            this.parent.RaiseOnOnHotSpot(this.parent, onHotSpotEvent);
            state = onHotSpotEvent.state;
        }

        /// <summary>
        /// objNum is passed by value and cannot be changed; only state flows back.
        /// </summary>
        public virtual void Export(int objNum, ref short state)
        {
            _DMetaDrawEvents_ExportEvent exportEvent = new _DMetaDrawEvents_ExportEvent(objNum, state);
            this.parent.RaiseOnExport(this.parent, exportEvent);
            state = exportEvent.state;
        }

        /// <summary>
        /// fName is passed by value, so only fIndex can be changed by handlers.
        /// </summary>
        public virtual void DropFile(int x, int y, string fName, ref short fIndex)
        {
            _DMetaDrawEvents_DropFileEvent dropFileEvent = new _DMetaDrawEvents_DropFileEvent(x, y, fName, fIndex);
            this.parent.RaiseOnDropFile(this.parent, dropFileEvent);
            fIndex = dropFileEvent.fIndex;
        }

        public virtual void MouseWheel(short button, short shift, short delta, int x, int y)
        {
            _DMetaDrawEvents_MouseWheelEvent mouseWheelEvent = new _DMetaDrawEvents_MouseWheelEvent(button, shift, delta, x, y);
            this.parent.RaiseOnMouseWheelEvent(this.parent, mouseWheelEvent);
        }

        /// <summary>
        /// Two values flow back here: data first, then effect, both read from the same argument
        /// object after the handlers finish.
        /// </summary>
        public virtual void OLEDragDrop(ref MetaDrawLib.MDDataObject data, ref int effect, short button, short shift, int x, int y)
        {
            _DMetaDrawEvents_OLEDragDropEvent oleDragDropEvent = new _DMetaDrawEvents_OLEDragDropEvent(data, effect, button, shift, x, y);
            this.parent.RaiseOnOLEDragDrop(this.parent, oleDragDropEvent);
            data = oleDragDropEvent.data;
            effect = oleDragDropEvent.effect;
        }

        /// <summary>
        /// state enters the argument object but the signature takes it by value, so there is
        /// nothing to copy back for it.
        /// </summary>
        public virtual void OLEDragOver(ref MetaDrawLib.MDDataObject data, ref int effect, short button, short shift, int x, int y, short state)
        {
            _DMetaDrawEvents_OLEDragOverEvent oleDragOverEvent = new _DMetaDrawEvents_OLEDragOverEvent(data, effect, button, shift, x, y, state);
            this.parent.RaiseOnOLEDragOver(this.parent, oleDragOverEvent);
            data = oleDragOverEvent.data;
            effect = oleDragOverEvent.effect;
        }

        /// <summary>
        /// The reverse of most methods: the value-type effect is input only and the bool
        /// defaultCursors is the one written back.
        /// </summary>
        public virtual void OLEGiveFeedback(int effect, ref bool defaultCursors)
        {
            _DMetaDrawEvents_OLEGiveFeedbackEvent oleGiveFeedbackEvent = new _DMetaDrawEvents_OLEGiveFeedbackEvent(effect, defaultCursors);
            this.parent.RaiseOnOLEGiveFeedback(this.parent, oleGiveFeedbackEvent);
            defaultCursors = oleGiveFeedbackEvent.defaultCursors;
        }

        /// <summary>
        /// Both parameters are by-reference, so both are refreshed from the argument fields once
        /// the Raise call returns.
        /// </summary>
        public virtual void OLEStartDrag(ref MetaDrawLib.MDDataObject data, ref int allowedEffects)
        {
            _DMetaDrawEvents_OLEStartDragEvent oleStartDragEvent = new _DMetaDrawEvents_OLEStartDragEvent(data, allowedEffects);
            this.parent.RaiseOnOLEStartDrag(this.parent, oleStartDragEvent);
            data = oleStartDragEvent.data;
            allowedEffects = oleStartDragEvent.allowedEffects;
        }

        /// <summary>
        /// No ref parameters, so no copy-back step follows the raise.
        /// </summary>
        public virtual void OLESetData(MetaDrawLib.MDDataObject data, short dataFormat)
        {
            _DMetaDrawEvents_OLESetDataEvent oleSetDataEvent = new _DMetaDrawEvents_OLESetDataEvent(data, dataFormat);
            this.parent.RaiseOnOLESetData(this.parent, oleSetDataEvent);
        }

        /// <summary>
        /// effect starts as the control's value and ends as whatever the handlers left in the
        /// field.
        /// </summary>
        public virtual void OLECompleteDrag(ref int effect)
        {
            _DMetaDrawEvents_OLECompleteDragEvent oleCompleteDragEvent = new _DMetaDrawEvents_OLECompleteDragEvent(effect);
            this.parent.RaiseOnOLECompleteDrag(this.parent, oleCompleteDragEvent);
            effect = oleCompleteDragEvent.effect;
        }

        /// <summary>
        /// Mirrors HitObject but raises the separate double-hit event, and nothing is returned.
        /// </summary>
        public virtual void HitObjectDouble(int x, int y)
        {
            _DMetaDrawEvents_HitObjectDoubleEvent hitObjectDoubleEvent = new _DMetaDrawEvents_HitObjectDoubleEvent(x, y);
            this.parent.RaiseOnHitObjectDouble(this.parent, hitObjectDoubleEvent);
        }
    }
}
