/*
 * Forwards calls arriving through the _DMetaDrawEvents interface to delegates stored in this
 * sink's public fields. Each interface method reads its matching field and, when it is non-null,
 * invokes it with the same arguments; when it is null, the call does nothing. Ref parameters pass
 * straight through, so values a handler writes reach the method's caller. The constructor sets
 * every field to null or zero, and nothing in the class assigns them again.
 */
namespace MetaDrawLib
{
    using System.Runtime.InteropServices;
    using System.Runtime.InteropServices.ComTypes;

    /// <summary>
    /// ClassInterfaceType.None stops COM from generating a class interface, so COM clients reach
    /// this object only through the interfaces it implements. FHidden marks the type as hidden in
    /// the type library.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _DMetaDrawEvents_SinkHelper : _DMetaDrawEvents
    {
        /// <summary>
        /// Each delegate field is public and is replaced by plain assignment. A combined multicast
        /// delegate stored here runs every handler in its invocation list on one call.
        /// </summary>
        public _DMetaDrawEvents_ClickEventHandler m_ClickDelegate;
        public _DMetaDrawEvents_DblClickEventHandler m_DblClickDelegate;
        public _DMetaDrawEvents_KeyDownEventHandler m_KeyDownDelegate;
        public _DMetaDrawEvents_KeyPressEventHandler m_KeyPressDelegate;
        public _DMetaDrawEvents_KeyUpEventHandler m_KeyUpDelegate;
        public _DMetaDrawEvents_MouseDownEventHandler m_MouseDownDelegate;
        public _DMetaDrawEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public _DMetaDrawEvents_MouseUpEventHandler m_MouseUpDelegate;
        public _DMetaDrawEvents_ScrollEventHandler m_ScrollDelegate;
        public _DMetaDrawEvents_ChangeEventHandler m_ChangeDelegate;
        public _DMetaDrawEvents_HitObjectEventHandler m_HitObjectDelegate;
        public _DMetaDrawEvents_OnHotSpotEventHandler m_OnHotSpotDelegate;
        public _DMetaDrawEvents_ExportEventHandler m_ExportDelegate;
        public _DMetaDrawEvents_DropFileEventHandler m_DropFileDelegate;
        public _DMetaDrawEvents_MouseWheelEventHandler m_MouseWheelDelegate;
        public _DMetaDrawEvents_OLEDragDropEventHandler m_OLEDragDropDelegate;
        public _DMetaDrawEvents_OLEDragOverEventHandler m_OLEDragOverDelegate;
        public _DMetaDrawEvents_OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;
        public _DMetaDrawEvents_OLEStartDragEventHandler m_OLEStartDragDelegate;
        public _DMetaDrawEvents_OLESetDataEventHandler m_OLESetDataDelegate;
        public _DMetaDrawEvents_OLECompleteDragEventHandler m_OLECompleteDragDelegate;
        public _DMetaDrawEvents_HitObjectDoubleEventHandler m_HitObjectDoubleDelegate;
        /// <summary>
        /// Starts at zero, and this class never reads or changes it afterwards.
        /// </summary>
        public int m_dwCookie;

        public void Click()
        {
            // With no handler assigned, the event is dropped silently instead of throwing
            // NullReferenceException.
            if (this.m_ClickDelegate != null)
            {
                this.m_ClickDelegate();
            }
        }

        public void DblClick()
        {
            if (this.m_DblClickDelegate != null)
            {
                this.m_DblClickDelegate();
            }
        }

        public void KeyDown(ref short KeyCode, short Shift)
        {
            if (this.m_KeyDownDelegate != null)
            {
                // KeyCode is passed by reference, so a handler's change replaces the caller's
                // value. For example, if 65 comes in and the handler sets it to 0, the caller sees
                // 0. With no handler, KeyCode comes back unchanged.
                this.m_KeyDownDelegate(ref KeyCode, Shift);
            }
        }

        public void KeyPress(ref short KeyAscii)
        {
            if (this.m_KeyPressDelegate != null)
            {
                // When several handlers are combined into one delegate, each sees the value
                // written by the one before it, and the caller gets the last handler's value.
                this.m_KeyPressDelegate(ref KeyAscii);
            }
        }

        public void KeyUp(ref short KeyCode, short Shift)
        {
            if (this.m_KeyUpDelegate != null)
            {
                this.m_KeyUpDelegate(ref KeyCode, Shift);
            }
        }

        public void MouseDown(short Button, short Shift, int X, int Y)
        {
            if (this.m_MouseDownDelegate != null)
            {
                this.m_MouseDownDelegate(Button, Shift, X, Y);
            }
        }

        public void MouseMove(short Button, short Shift, int X, int Y)
        {
            if (this.m_MouseMoveDelegate != null)
            {
                this.m_MouseMoveDelegate(Button, Shift, X, Y);
            }
        }

        public void MouseUp(short Button, short Shift, int X, int Y)
        {
            if (this.m_MouseUpDelegate != null)
            {
                this.m_MouseUpDelegate(Button, Shift, X, Y);
            }
        }

        public void Scroll()
        {
            if (this.m_ScrollDelegate != null)
            {
                this.m_ScrollDelegate();
            }
        }

        public void Change(short ChangeType)
        {
            if (this.m_ChangeDelegate != null)
            {
                // ChangeType is passed by value, so nothing a handler does to it reaches the
                // caller.
                this.m_ChangeDelegate(ChangeType);
            }
        }

        public void HitObject(int X, int Y)
        {
            if (this.m_HitObjectDelegate != null)
            {
                this.m_HitObjectDelegate(X, Y);
            }
        }

        public void OnHotSpot(int X, int Y, ref short State)
        {
            if (this.m_OnHotSpotDelegate != null)
            {
                this.m_OnHotSpotDelegate(X, Y, ref State);
            }
        }

        public void Export(int ObjNum, ref short State)
        {
            if (this.m_ExportDelegate != null)
            {
                this.m_ExportDelegate(ObjNum, ref State);
            }
        }

        public void DropFile(int X, int Y, string FName, ref short FIndex)
        {
            if (this.m_DropFileDelegate != null)
            {
                // FName, X and Y go in by value, while FIndex is passed by reference, so FIndex is
                // the only argument a handler can update for the caller.
                this.m_DropFileDelegate(X, Y, FName, ref FIndex);
            }
        }

        public void MouseWheel(short Button, short Shift, short Delta, int X, int Y)
        {
            if (this.m_MouseWheelDelegate != null)
            {
                this.m_MouseWheelDelegate(Button, Shift, Delta, X, Y);
            }
        }

        public void OLEDragDrop(ref MDDataObject data, ref int Effect, short Button, short Shift, int X, int Y)
        {
            if (this.m_OLEDragDropDelegate != null)
            {
                // Both data and Effect are ref parameters, so a handler can substitute a different
                // MDDataObject reference or Effect value, and the caller of this method sees both.
                this.m_OLEDragDropDelegate(ref data, ref Effect, Button, Shift, X, Y);
            }
        }

        public void OLEDragOver(ref MDDataObject data, ref int Effect, short Button, short Shift, int X, int Y, short State)
        {
            if (this.m_OLEDragOverDelegate != null)
            {
                this.m_OLEDragOverDelegate(ref data, ref Effect, Button, Shift, X, Y, State);
            }
        }

        public void OLEGiveFeedback(int Effect, ref bool DefaultCursors)
        {
            if (this.m_OLEGiveFeedbackDelegate != null)
            {
                // DefaultCursors keeps whatever value the caller passed unless a handler assigns
                // it.
                this.m_OLEGiveFeedbackDelegate(Effect, ref DefaultCursors);
            }
        }

        public void OLEStartDrag(ref MDDataObject data, ref int AllowedEffects)
        {
            if (this.m_OLEStartDragDelegate != null)
            {
                this.m_OLEStartDragDelegate(ref data, ref AllowedEffects);
            }
        }

        public void OLESetData(MDDataObject data, short DataFormat)
        {
            if (this.m_OLESetDataDelegate != null)
            {
                // Unlike the other drag methods, data arrives by value here, so a handler can use
                // the object but cannot replace the caller's reference.
                this.m_OLESetDataDelegate(data, DataFormat);
            }
        }

        public void OLECompleteDrag(ref int Effect)
        {
            if (this.m_OLECompleteDragDelegate != null)
            {
                this.m_OLECompleteDragDelegate(ref Effect);
            }
        }

        public void HitObjectDouble(int X, int Y)
        {
            if (this.m_HitObjectDoubleDelegate != null)
            {
                // Has the same coordinates-only shape as HitObject but uses its own delegate
                // field, so the two events can have different handlers.
                this.m_HitObjectDoubleDelegate(X, Y);
            }
        }

        /// <summary>
        /// Internal, so only code in this assembly can create a sink. The explicit assignments
        /// store the same zero and null values the fields would have by default.
        /// </summary>
        internal _DMetaDrawEvents_SinkHelper()
        {
            this.m_dwCookie = 0;
            this.m_ClickDelegate = null;
            this.m_DblClickDelegate = null;
            this.m_KeyDownDelegate = null;
            this.m_KeyPressDelegate = null;
            this.m_KeyUpDelegate = null;
            this.m_MouseDownDelegate = null;
            this.m_MouseMoveDelegate = null;
            this.m_MouseUpDelegate = null;
            this.m_ScrollDelegate = null;
            this.m_ChangeDelegate = null;
            this.m_HitObjectDelegate = null;
            this.m_OnHotSpotDelegate = null;
            this.m_ExportDelegate = null;
            this.m_DropFileDelegate = null;
            this.m_MouseWheelDelegate = null;
            this.m_OLEDragDropDelegate = null;
            this.m_OLEDragOverDelegate = null;
            this.m_OLEGiveFeedbackDelegate = null;
            this.m_OLEStartDragDelegate = null;
            this.m_OLESetDataDelegate = null;
            this.m_OLECompleteDragDelegate = null;
            this.m_HitObjectDoubleDelegate = null;
        }
    }
}
