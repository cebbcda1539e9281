/*
 * Wraps an ActiveX drawing control as a Windows Forms control. It forwards calls to the control's
 * dispatch interface held in ocx and raises the control's COM events as .NET events. Each public
 * method first checks that ocx is set, throwing InvalidActiveXStateException if not. It then calls
 * the interface directly or, in overloads that leave out a trailing optional argument, invokes it
 * through reflection with Missing.Value. AxHost drives the lifetime: AttachInterfaces assigns ocx,
 * CreateSink advises a multicaster on the event interface, and DetachSink disconnects it. Incoming
 * events flow from the multicaster into the internal Raise methods, which invoke the delegates
 * kept in the per-event fields.
 */
namespace AxMetaDrawLib
{
    using System;
    using System.Runtime.CompilerServices;
    using AxHost = System.Windows.Forms.AxHost;
    using UCOMIConnectionPoint = System.Runtime.InteropServices.ComTypes.IConnectionPoint;
    using UCOMIConnectionPointContainer = System.Runtime.InteropServices.ComTypes.IConnectionPointContainer;
     
    public partial class AxMetaDraw : AxHost
    {
        /// <summary>
        /// One delegate field for each COM event. These are combined and removed by the accessors
        /// below and invoked by the Raise methods.
        /// </summary>
        private EventHandler m_onEventClick;
        /// <summary>
        /// DblClick shares the plain EventHandler type with Click and Scroll, so its handlers get
        /// only a sender and an EventArgs, with no position, button or key data.
        /// </summary>
        private EventHandler m_onEventDblClick;
        /// <summary>
        /// The key and mouse fields use the library's own delegate types, so their handlers receive
        /// the control's event argument classes and not the Forms KeyEventArgs or MouseEventArgs.
        /// </summary>
        private _DMetaDrawEvents_KeyDownEventHandler m_onEventKeyDownEvent;
        private _DMetaDrawEvents_KeyPressEventHandler m_onEventKeyPressEvent;
        private _DMetaDrawEvents_KeyUpEventHandler m_onEventKeyUpEvent;
        private _DMetaDrawEvents_MouseDownEventHandler m_onEventMouseDownEvent;
        private _DMetaDrawEvents_MouseMoveEventHandler m_onEventMouseMoveEvent;
        private _DMetaDrawEvents_MouseUpEventHandler m_onEventMouseUpEvent;
        private EventHandler m_onEventScroll;
        /// <summary>
        /// Each remaining field pairs with one library delegate type. The casts in the accessors
        /// depend on the field and event types matching exactly, because Delegate.Combine and
        /// Delegate.Remove return a plain Delegate.
        /// </summary>
        private _DMetaDrawEvents_ChangeEventHandler m_onEventChange;
        private _DMetaDrawEvents_HitObjectEventHandler m_onEventHitObject;
        private _DMetaDrawEvents_OnHotSpotEventHandler m_onEventOnHotSpot;
        private _DMetaDrawEvents_ExportEventHandler m_onEventExport;
        private _DMetaDrawEvents_DropFileEventHandler m_onEventDropFile;
        private _DMetaDrawEvents_MouseWheelEventHandler m_onEventMouseWheelEvent;
        private _DMetaDrawEvents_OLEDragDropEventHandler m_onEventOLEDragDrop;
        private _DMetaDrawEvents_OLEDragOverEventHandler m_onEventOLEDragOver;
        private _DMetaDrawEvents_OLEGiveFeedbackEventHandler m_onEventOLEGiveFeedback;
        private _DMetaDrawEvents_OLEStartDragEventHandler m_onEventOLEStartDrag;
        private _DMetaDrawEvents_OLESetDataEventHandler m_onEventOLESetData;
        private _DMetaDrawEvents_OLECompleteDragEventHandler m_onEventOLECompleteDrag;
        private _DMetaDrawEvents_HitObjectDoubleEventHandler m_onEventHitObjectDouble;

        /// <summary>
        /// Named ClickEvent so it does not hide Control.Click. The key and mouse events below carry
        /// the same Event suffix for the same reason.
        /// </summary>
        public event EventHandler ClickEvent
        {
            // The Synchronized attribute locks on this instance for each add and remove. This
            // keeps concurrent subscribers from losing each other's handlers when the field is
            // combined.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // Delegate.Combine returns a new multicast delegate. The field is replaced rather
                // than mutated, so an invocation already in progress keeps the previous list.
                m_onEventClick = (EventHandler)Delegate.Combine(m_onEventClick, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                // Removing a handler that was never added leaves the list unchanged, and removing
                // the last one sets the field back to null.
                m_onEventClick = (EventHandler)Delegate.Remove(m_onEventClick, value);
            }
        }

        /// <summary>
        /// DblClick keeps its COM name with no suffix because Control's double-click event is named
        /// DoubleClick, so nothing is hidden. The two are separate events with separate handler
        /// lists.
        /// </summary>
        public event EventHandler DblClick
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // Combining with a null value returns the existing list unchanged, so adding a
                // null handler has no effect.
                m_onEventDblClick = (EventHandler)Delegate.Combine(m_onEventDblClick, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                // Delegate.Remove takes out only the last matching occurrence. A handler added
                // twice runs twice per event, and after one removal it still runs once.
                m_onEventDblClick = (EventHandler)Delegate.Remove(m_onEventDblClick, value);
            }
        }

        /// <summary>
        /// Subscribing to the inherited KeyDown instead of KeyDownEvent attaches to the Forms
        /// event, which is a different event from this one with its own handler list.
        /// </summary>
        public event _DMetaDrawEvents_KeyDownEventHandler KeyDownEvent
        {
            // Each Synchronized accessor locks on the control instance itself. Other code that
            // holds a lock on this object therefore delays every subscription and unsubscription
            // until it releases that lock.
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // The explicit cast back to the handler type is needed because Combine returns
                // Delegate. Combine would throw ArgumentException for delegates of different
                // types, which the typed value parameter rules out.
                m_onEventKeyDownEvent = (_DMetaDrawEvents_KeyDownEventHandler)Delegate.Combine(m_onEventKeyDownEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_onEventKeyDownEvent = (_DMetaDrawEvents_KeyDownEventHandler)Delegate.Remove(m_onEventKeyDownEvent, value);
            }
        }

        public event _DMetaDrawEvents_KeyPressEventHandler KeyPressEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                m_onEventKeyPressEvent = (_DMetaDrawEvents_KeyPressEventHandler)Delegate.Combine(m_onEventKeyPressEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_onEventKeyPressEvent = (_DMetaDrawEvents_KeyPressEventHandler)Delegate.Remove(m_onEventKeyPressEvent, value);
            }
        }

        public event _DMetaDrawEvents_KeyUpEventHandler KeyUpEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                m_onEventKeyUpEvent = (_DMetaDrawEvents_KeyUpEventHandler)Delegate.Combine(m_onEventKeyUpEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_onEventKeyUpEvent = (_DMetaDrawEvents_KeyUpEventHandler)Delegate.Remove(m_onEventKeyUpEvent, value);
            }
        }


        /// <summary>
        /// The mouse events follow the key events: each keeps a suffixed name and its own field, so
        /// adding or removing MouseDownEvent does not touch MouseMoveEvent or MouseUpEvent.
        /// </summary>
        public event _DMetaDrawEvents_MouseDownEventHandler MouseDownEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                m_onEventMouseDownEvent = (_DMetaDrawEvents_MouseDownEventHandler)Delegate.Combine(m_onEventMouseDownEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_onEventMouseDownEvent = (_DMetaDrawEvents_MouseDownEventHandler)Delegate.Remove(m_onEventMouseDownEvent, value);
            }
        }

        public event _DMetaDrawEvents_MouseMoveEventHandler MouseMoveEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                m_onEventMouseMoveEvent = (_DMetaDrawEvents_MouseMoveEventHandler)Delegate.Combine(m_onEventMouseMoveEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_onEventMouseMoveEvent = (_DMetaDrawEvents_MouseMoveEventHandler)Delegate.Remove(m_onEventMouseMoveEvent, value);
            }
        }


        public event _DMetaDrawEvents_MouseUpEventHandler MouseUpEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                m_onEventMouseUpEvent = (_DMetaDrawEvents_MouseUpEventHandler)Delegate.Combine(m_onEventMouseUpEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_onEventMouseUpEvent = (_DMetaDrawEvents_MouseUpEventHandler)Delegate.Remove(m_onEventMouseUpEvent, value);
            }
        }

        /// <summary>
        /// Scroll is the DefaultEvent named on the class, so double-clicking the control in the
        /// designer wires this event.
        /// </summary>
        public event EventHandler Scroll
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                // Scroll handlers are kept in m_onEventScroll and run only through RaiseOnScroll;
                // the accessors themselves never raise the event.
                m_onEventScroll = (EventHandler)Delegate.Combine(m_onEventScroll, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_onEventScroll = (EventHandler)Delegate.Remove(m_onEventScroll, value);
            }
        }

        /// <summary>
        /// Change keeps its COM name unsuffixed, and its handlers receive the library's ChangeEvent
        /// argument class.
        /// </summary>
        public event _DMetaDrawEvents_ChangeEventHandler Change
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                m_onEventChange = (_DMetaDrawEvents_ChangeEventHandler)Delegate.Combine(m_onEventChange, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_onEventChange = (_DMetaDrawEvents_ChangeEventHandler)Delegate.Remove(m_onEventChange, value);
            }
        }

        /// <summary>
        /// HitObject and HitObjectDouble are independent events with separate fields. A handler
        /// meant to react to both must be added to each.
        /// </summary>
        public event _DMetaDrawEvents_HitObjectEventHandler HitObject
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                m_onEventHitObject = (_DMetaDrawEvents_HitObjectEventHandler)Delegate.Combine(m_onEventHitObject, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_onEventHitObject = (_DMetaDrawEvents_HitObjectEventHandler)Delegate.Remove(m_onEventHitObject, value);
            }
        }

        /// <summary>
        /// The COM event is itself named OnHotSpot. The matching raise method prefixes On to the
        /// event name, which gives RaiseOnOnHotSpot.
        /// </summary>
        public event _DMetaDrawEvents_OnHotSpotEventHandler OnHotSpot
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                m_onEventOnHotSpot = (_DMetaDrawEvents_OnHotSpotEventHandler)Delegate.Combine(m_onEventOnHotSpot, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_onEventOnHotSpot = (_DMetaDrawEvents_OnHotSpotEventHandler)Delegate.Remove(m_onEventOnHotSpot, value);
            }
        }

        public event _DMetaDrawEvents_ExportEventHandler Export
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                m_onEventExport = (_DMetaDrawEvents_ExportEventHandler)Delegate.Combine(m_onEventExport, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_onEventExport = (_DMetaDrawEvents_ExportEventHandler)Delegate.Remove(m_onEventExport, value);
            }
        }

        public event _DMetaDrawEvents_DropFileEventHandler DropFile
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                m_onEventDropFile = (_DMetaDrawEvents_DropFileEventHandler)Delegate.Combine(m_onEventDropFile, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_onEventDropFile = (_DMetaDrawEvents_DropFileEventHandler)Delegate.Remove(m_onEventDropFile, value);
            }
        }


        /// <summary>
        /// MouseWheelEvent carries the suffix as well, because Control already has a MouseWheel
        /// event.
        /// </summary>
        public event _DMetaDrawEvents_MouseWheelEventHandler MouseWheelEvent
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                m_onEventMouseWheelEvent = (_DMetaDrawEvents_MouseWheelEventHandler)Delegate.Combine(m_onEventMouseWheelEvent, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_onEventMouseWheelEvent = (_DMetaDrawEvents_MouseWheelEventHandler)Delegate.Remove(m_onEventMouseWheelEvent, value);
            }
        }

        /// <summary>
        /// The OLE-prefixed events are separate from Control's DragDrop, DragOver and GiveFeedback
        /// events and keep their own handler lists, so handling one kind does not handle the other.
        /// </summary>
        public event _DMetaDrawEvents_OLEDragDropEventHandler OLEDragDrop
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                m_onEventOLEDragDrop = (_DMetaDrawEvents_OLEDragDropEventHandler)Delegate.Combine(m_onEventOLEDragDrop, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_onEventOLEDragDrop = (_DMetaDrawEvents_OLEDragDropEventHandler)Delegate.Remove(m_onEventOLEDragDrop, value);
            }
        }

        public event _DMetaDrawEvents_OLEDragOverEventHandler OLEDragOver
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                m_onEventOLEDragOver = (_DMetaDrawEvents_OLEDragOverEventHandler)Delegate.Combine(m_onEventOLEDragOver, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_onEventOLEDragOver = (_DMetaDrawEvents_OLEDragOverEventHandler)Delegate.Remove(m_onEventOLEDragOver, value);
            }
        }

        public event _DMetaDrawEvents_OLEGiveFeedbackEventHandler OLEGiveFeedback
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                m_onEventOLEGiveFeedback = (_DMetaDrawEvents_OLEGiveFeedbackEventHandler)Delegate.Combine(m_onEventOLEGiveFeedback, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_onEventOLEGiveFeedback = (_DMetaDrawEvents_OLEGiveFeedbackEventHandler)Delegate.Remove(m_onEventOLEGiveFeedback, value);
            }
        }

        /// <summary>
        /// OLEStartDrag, OLESetData and OLECompleteDrag are stored and removed in the same locked
        /// way as the other events. This class imposes no order on when they are raised.
        /// </summary>
        public event _DMetaDrawEvents_OLEStartDragEventHandler OLEStartDrag
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                m_onEventOLEStartDrag = (_DMetaDrawEvents_OLEStartDragEventHandler)Delegate.Combine(m_onEventOLEStartDrag, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_onEventOLEStartDrag = (_DMetaDrawEvents_OLEStartDragEventHandler)Delegate.Remove(m_onEventOLEStartDrag, value);
            }
        }

        public event _DMetaDrawEvents_OLESetDataEventHandler OLESetData
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                m_onEventOLESetData = (_DMetaDrawEvents_OLESetDataEventHandler)Delegate.Combine(m_onEventOLESetData, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_onEventOLESetData = (_DMetaDrawEvents_OLESetDataEventHandler)Delegate.Remove(m_onEventOLESetData, value);
            }
        }

        public event _DMetaDrawEvents_OLECompleteDragEventHandler OLECompleteDrag
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                m_onEventOLECompleteDrag = (_DMetaDrawEvents_OLECompleteDragEventHandler)Delegate.Combine(m_onEventOLECompleteDrag, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_onEventOLECompleteDrag = (_DMetaDrawEvents_OLECompleteDragEventHandler)Delegate.Remove(m_onEventOLECompleteDrag, value);
            }
        }

        public event _DMetaDrawEvents_HitObjectDoubleEventHandler HitObjectDouble
        {
            [MethodImpl(MethodImplOptions.Synchronized)]
            add
            {
                m_onEventHitObjectDouble = (_DMetaDrawEvents_HitObjectDoubleEventHandler)Delegate.Combine(m_onEventHitObjectDouble, value);
            }
            [MethodImpl(MethodImplOptions.Synchronized)]
            remove
            {
                m_onEventHitObjectDouble = (_DMetaDrawEvents_HitObjectDoubleEventHandler)Delegate.Remove(m_onEventHitObjectDouble, value);
            }
        }

        /// <summary>
        /// This overload leaves out the optional picture type. Reflection is used so that
        /// Missing.Value can be passed, which COM treats as an omitted optional argument; a direct
        /// typed call would require a concrete value.
        /// </summary>
        public virtual int LoadPicture(object vtVar, short nPicDst)
        {
            // Every public method begins with this guard. ocx stays null until AttachInterfaces
            // succeeds, so a call made before the control is created, or after a failed cast, ends
            // here and no COM call is made.
            if ((this.ocx == null))
            {
                // The invoke kind is MethodInvoke throughout, including the get_ and set_
                // accessors, since those are exposed as ordinary methods.
                throw new AxHost.InvalidActiveXStateException("LoadPicture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The last slot holds Missing.Value for the omitted picture type. The array length
            // must match the COM method's parameter count, or Invoke throws.
            object[] var_parameters = new object[] {
                    vtVar,
                    nPicDst,
                    System.Reflection.Missing.Value};
            // GetMethod looks the method up by name alone. If the interface gained an overload
            // with the same name, the lookup would throw an AmbiguousMatchException.
            System.Reflection.MethodInfo var_invoke_method = typeof(MetaDrawLib._DMetaDraw).GetMethod("LoadPicture");
            // The unboxing cast requires the returned value to be a boxed int, matching the
            // interface's return type.
            return ((int)(var_invoke_method.Invoke(this.ocx, var_parameters)));
        }
        /// <summary>
        /// Typed overload with every argument supplied, called directly on the interface.
        /// </summary>
        public virtual int LoadPicture(object vtVar, short nPicDst, object nPicType)
        {
            // Overload resolution picks this form when three arguments are given. A constant int
            // such as 1 converts implicitly to the short nPicDst because it is a constant within
            // range.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("LoadPicture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Unlike the reflection overload, this call runs without Invoke, so a COM failure
            // reaches the caller as the original exception and not wrapped.
            return this.ocx.LoadPicture(vtVar, nPicDst, nPicType);
        }
        

        /// <summary>
        /// Overload that omits the picture type and also goes through reflection with
        /// Missing.Value.
        /// </summary>
        public virtual void SavePicture(ref object vtVar, short nPicDst)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SavePicture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The caller's incoming vtVar is placed in slot 0, so the control receives whatever
            // the caller passed before it writes its result back into that slot.
            object[] var_parameters = new object[] {
                    vtVar,
                    nPicDst,
                    System.Reflection.Missing.Value};
            // Nothing caches this MethodInfo. The lookup runs on each call, as it does in every
            // reflection overload in this class.
            System.Reflection.MethodInfo var_invoke_method = typeof(MetaDrawLib._DMetaDraw).GetMethod("SavePicture");
            // Exceptions thrown by the COM call come out of Invoke wrapped in
            // TargetInvocationException, with the original in InnerException. Callers of the
            // omitting overloads therefore catch a different exception type than callers of the
            // full overloads.
            var_invoke_method.Invoke(this.ocx, var_parameters);
            // Invoke writes by-reference results back into the parameter array, so the updated
            // value is copied from slot 0 into the caller's ref argument. Without this step the
            // caller would never see the control's output.
            vtVar = var_parameters[0];
        }
        /// <summary>
        /// This full overload needs no copy-back step, because the ref argument goes straight
        /// through to the interface.
        /// </summary>
        public virtual void SavePicture(ref object vtVar, short nPicDst, object nPicType)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SavePicture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The direct overload passes vtVar by reference, so the control may replace the
            // caller's value.
            this.ocx.SavePicture(ref vtVar, nPicDst, nPicType);
        }
        

        /// <summary>
        /// RMArrangeObjects has no optional argument, so it is a single direct pass-through that
        /// returns the int result unchanged.
        /// </summary>
        public virtual int RMArrangeObjects(int nFlags)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RMArrangeObjects", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RMArrangeObjects(nFlags);
        }
        /// <summary>
        /// Indexed property accessors appear as get_/set_ methods because C# cannot declare indexed
        /// properties. The index range is defined by the control, with ObjLinkCount giving the
        /// count for links.
        /// </summary>
        public virtual int get_ObjLinks(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ObjLinks", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // nIndex is a short, so a caller holding an int must cast it. An out-of-range value
            // wraps: for example, (short)40000 becomes -25536, and the control receives that
            // wrapped index.
            return this.ocx.get_ObjLinks(nIndex);
        }
        /// <summary>
        /// In every indexed setter here the index or key comes first and the new value comes last
        /// as param0.
        /// </summary>
        public virtual void set_ObjLinks(short nIndex, int param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ObjLinks", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ObjLinks(nIndex, param0);
        }
        /// <summary>
        /// This group of methods takes crdType to state which coordinate system posX and posY are
        /// in. The wrapper does not convert coordinates.
        /// </summary>
        public virtual short ObjectHitMarker(int posX, int posY, short crdType)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ObjectHitMarker", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The short result is returned exactly as the control gives it; the wrapper does not
            // interpret it.
            return this.ocx.ObjectHitMarker(posX, posY, crdType);
        }
        /// <summary>
        /// The four corners are passed in the order x1, y1, x2, y2 without reordering. The wrapper
        /// therefore does not normalize a rectangle whose first corner lies to the right of or
        /// below the second.
        /// </summary>
        public virtual float GetGrayScaleValue(int x1, int y1, int x2, int y2, short crdType)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetGrayScaleValue", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetGrayScaleValue(x1, y1, x2, y2, crdType);
        }
        public virtual System.Drawing.Color get_LinkSymbolColor(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_LinkSymbolColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // GetColorFromOleColor reads the value as 0x00BBGGRR. An OLE value of 255 becomes red
            // 255, green 0, blue 0, and 0x00FF0000 becomes pure blue.
            return AxHost.GetColorFromOleColor(this.ocx.get_LinkSymbolColor(nIndex));
        }
        /// <summary>
        /// The setter takes a raw OLE color uint while the getter returns Color, so callers must
        /// convert with ColorTranslator or the AxHost helpers themselves.
        /// </summary>
        public virtual void set_LinkSymbolColor(short nIndex, uint param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_LinkSymbolColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // To set red, a caller passes (uint)ColorTranslator.ToOle(Color.Red), which is 255.
            // Passing Color.ToArgb() instead would give the bytes in ARGB order, which is a
            // different value.
            this.ocx.set_LinkSymbolColor(nIndex, param0);
        }
        public virtual void OLEDrag()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("OLEDrag", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // OLEDrag takes no arguments and returns nothing, so a failure reaches the caller only
            // as an exception from the COM call.
            this.ocx.OLEDrag();
        }
        /// <summary>
        /// Marker colors are keyed by a C_MarkerType enum value instead of a numeric index. The
        /// getter converts its result through the same OLE color helper as get_LinkSymbolColor.
        /// </summary>
        public virtual System.Drawing.Color get_MarkerColor(MetaDrawLib.C_MarkerType type)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_MarkerColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return AxHost.GetColorFromOleColor(this.ocx.get_MarkerColor(type));
        }
        /// <summary>
        /// As with set_LinkSymbolColor, the value is a raw OLE color and is not converted from
        /// Color.
        /// </summary>
        public virtual void set_MarkerColor(MetaDrawLib.C_MarkerType type, uint param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_MarkerColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_MarkerColor(type, param0);
        }
        /// <summary>
        /// Omits the optional picture source and invokes through reflection so Missing.Value can
        /// stand in for it.
        /// </summary>
        public virtual string CreateImageMap(string strMapName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CreateImageMap", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] var_parameters = new object[] {
                    strMapName,
                    System.Reflection.Missing.Value};
            // The two-slot array holds the map name and Missing.Value for the omitted picture
            // source, in the interface's parameter order.
            System.Reflection.MethodInfo var_invoke_method = typeof(MetaDrawLib._DMetaDraw).GetMethod("CreateImageMap");
            // The string cast requires the COM return to be a string or null.
            return ((string)(var_invoke_method.Invoke(this.ocx, var_parameters)));
        }
        /// <summary>
        /// Because nPicSrc is typed object, a caller can supply any variant-compatible value, and
        /// the wrapper forwards it unchanged.
        /// </summary>
        public virtual string CreateImageMap(string strMapName, object nPicSrc)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CreateImageMap", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CreateImageMap(strMapName, nPicSrc);
        }
        /// <summary>
        /// Omits the optional destination argument and uses reflection so Missing.Value can fill
        /// the last slot.
        /// </summary>
        public virtual int ReadImageMap(object varSource, object varMapType)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ReadImageMap", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The slots keep the order source, map type and omitted destination. Only the last
            // slot is filled in by the wrapper rather than by the caller.
            object[] var_parameters = new object[] {
                    varSource,
                    varMapType,
                    System.Reflection.Missing.Value};
            System.Reflection.MethodInfo var_invoke_method = typeof(MetaDrawLib._DMetaDraw).GetMethod("ReadImageMap");
            // As with LoadPicture, the unboxing cast needs a boxed int return, and any other boxed
            // type throws InvalidCastException.
            return ((int)(var_invoke_method.Invoke(this.ocx, var_parameters)));
        }
        public virtual int ReadImageMap(object varSource, object varMapType, object nPicDst)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ReadImageMap", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ReadImageMap(varSource, varMapType, nPicDst);
        }
        

        /// <summary>
        /// This method hides Control.Refresh rather than overriding it. It asks the control to
        /// repaint and does not invalidate the Forms host itself.
        /// </summary>
        public virtual void Refresh()
        {
            // Because this method hides Control.Refresh instead of overriding it, a call made
            // through a Control or AxHost reference runs the inherited Refresh and never reaches
            // the control's Refresh.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Refresh", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Refresh();
        }
        /// <summary>
        /// Registered as the about-box delegate in the constructor.
        /// </summary>
        public virtual void AboutBox()
        {
            // When AxHost invokes this method through the about-box delegate, the same null guard
            // applies, so a detached control throws there too.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AboutBox", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }
        /// <summary>
        /// The coordinate accessors take an int index, unlike the short indexes of the link and tag
        /// accessors. They return an int that the wrapper does not adjust.
        /// </summary>
        public virtual int get_LogicToClientY(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_LogicToClientY", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LogicToClientY(index);
        }
        public virtual void set_LogicToClientY(int index, int param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_LogicToClientY", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_LogicToClientY(index, param0);
        }
        /// <summary>
        /// Each link accessor from here on takes a short link index. The wrapper does no range
        /// check, so the control decides what happens with an index it does not accept.
        /// </summary>
        public virtual short get_LinkStyle(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_LinkStyle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LinkStyle(nIndex);
        }
        public virtual void set_LinkStyle(short nIndex, short param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_LinkStyle", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_LinkStyle(nIndex, param0);
        }
        /// <summary>
        /// Width and length are floats, while style, flags and the linked object are integral. Each
        /// getter returns the control's value unchanged.
        /// </summary>
        public virtual float get_LinkWidth(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_LinkWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LinkWidth(nIndex);
        }
        public virtual void set_LinkWidth(short nIndex, float param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_LinkWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_LinkWidth(nIndex, param0);
        }
        public virtual float get_LinkLength(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_LinkLength", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LinkLength(nIndex);
        }
        public virtual void set_LinkLength(short nIndex, float param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_LinkLength", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_LinkLength(nIndex, param0);
        }
        public virtual short get_LinkFlags(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_LinkFlags", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LinkFlags(nIndex);
        }
        public virtual void set_LinkFlags(short nIndex, short param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_LinkFlags", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_LinkFlags(nIndex, param0);
        }
        /// <summary>
        /// The linked object is given as an int, the same type as the objHandle arguments of the
        /// other methods in this class.
        /// </summary>
        public virtual int get_LinkObject(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_LinkObject", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LinkObject(nIndex);
        }
        public virtual void set_LinkObject(short nIndex, int param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_LinkObject", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_LinkObject(nIndex, param0);
        }
        /// <summary>
        /// Tags are looked up by name and their values are variants. The tag name and value
        /// accessors further down reach the same tags by index instead.
        /// </summary>
        public virtual object get_ObjTags(string tagName)
        {
            // The tag name is passed exactly as given; the wrapper neither trims it nor changes
            // its case.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ObjTags", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ObjTags(tagName);
        }
        /// <summary>
        /// param0 is an object, so a value type such as an int is boxed before it is sent to the
        /// control as a variant.
        /// </summary>
        public virtual void set_ObjTags(string tagName, object param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ObjTags", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ObjTags(tagName, param0);
        }
        /// <summary>
        /// Omits the optional area argument and uses the reflection path with Missing.Value.
        /// get_ClientHeight below does the same.
        /// </summary>
        public virtual float get_ClientWidth()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ClientWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] var_parameters = new object[] {
                    System.Reflection.Missing.Value};
            System.Reflection.MethodInfo var_invoke_method = typeof(MetaDrawLib._DMetaDraw).GetMethod("get_ClientWidth");
            // The unboxing cast requires a float, so a COM return of any other numeric type would
            // fail here.
            return ((float)(var_invoke_method.Invoke(this.ocx, var_parameters)));
        }
        /// <summary>
        /// Supplying nArea as object lets the caller pick the area. The boxed value is forwarded
        /// unchanged to the interface.
        /// </summary>
        public virtual float get_ClientWidth(object nArea)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ClientWidth", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ClientWidth(nArea);
        }
        public virtual float get_ClientHeight()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ClientHeight", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] var_parameters = new object[] {
                    System.Reflection.Missing.Value};
            System.Reflection.MethodInfo var_invoke_method = typeof(MetaDrawLib._DMetaDraw).GetMethod("get_ClientHeight");
            // This uses the same float unboxing as get_ClientWidth, so a boxed return of any other
            // type throws InvalidCastException.
            return ((float)(var_invoke_method.Invoke(this.ocx, var_parameters)));
        }
        public virtual float get_ClientHeight(object nArea)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ClientHeight", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ClientHeight(nArea);
        }
        /// <summary>
        /// The default color is a raw OLE color uint, while the result is converted to Color.
        /// </summary>
        public virtual System.Drawing.Color ChooseColor(uint clDefColor)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ChooseColor", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return AxHost.GetColorFromOleColor(this.ocx.ChooseColor(clDefColor));
        }
        public virtual string get_ObjTagsName(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ObjTagsName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The name comes back as a string, and a null result from the control passes through
            // as null.
            return this.ocx.get_ObjTagsName(nIndex);
        }
        public virtual void set_ObjTagsName(short nIndex, string param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ObjTagsName", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Setting a name by index and later reading get_ObjTags by that name are two separate
            // COM calls. The wrapper keeps no copy of either value.
            this.ocx.set_ObjTagsName(nIndex, param0);
        }
        public virtual object get_ObjTagsValue(short nIndex)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ObjTagsValue", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The value comes back as an object holding whatever variant the control returns, and
            // callers cast it themselves.
            return this.ocx.get_ObjTagsValue(nIndex);
        }
        public virtual void set_ObjTagsValue(short nIndex, object param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ObjTagsValue", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ObjTagsValue(nIndex, param0);
        }
        /// <summary>
        /// parArr is passed by reference as a variant, so the control may replace it with its own
        /// array.
        /// </summary>
        public virtual int GetParamsEx(int parFirst, int parNum, ref object parArr, short crdType)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetParamsEx", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Because parArr is ref object, the caller must pass an assigned variable. After the
            // call, that variable may refer to a different object than before.
            return this.ocx.GetParamsEx(parFirst, parNum, ref parArr, crdType);
        }
        /// <summary>
        /// Omits the optional trailing parameter through reflection. The nine-slot array mirrors
        /// the parameter order exactly, and reordering any slot would shift the arguments.
        /// </summary>
        public virtual int ArrangeObjects(int objHandle, int left, int top, int right, int bottom, int minX, int minY, short mode)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ArrangeObjects", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] var_parameters = new object[] {
                    objHandle,
                    left,
                    top,
                    right,
                    bottom,
                    minX,
                    minY,
                    mode,
                    System.Reflection.Missing.Value};
            // Slot 8 holds Missing.Value, and the following cast requires a boxed int return.
            System.Reflection.MethodInfo var_invoke_method = typeof(MetaDrawLib._DMetaDraw).GetMethod("ArrangeObjects");
            return ((int)(var_invoke_method.Invoke(this.ocx, var_parameters)));
        }
        public virtual int ArrangeObjects(int objHandle, int left, int top, int right, int bottom, int minX, int minY, short mode, object nParam)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ArrangeObjects", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The full form forwards all nine arguments directly, with nParam passed as object.
            return this.ocx.ArrangeObjects(objHandle, left, top, right, bottom, minX, minY, mode, nParam);
        }
        /// <summary>
        /// The input Image is converted to an OLE picture and the result back to an Image. A null
        /// result comes back as null through the helper.
        /// </summary>
        public virtual System.Drawing.Image ColorReduction(System.Drawing.Image pPicture, int nNumColors)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ColorReduction", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The cast requires the helper's object to implement StdPicture. NoiseReduction and
            // Vectorize rely on the same conversion.
            stdole.StdPicture var_pPicture_cast = ((stdole.StdPicture)(AxHost.GetIPictureFromPicture(pPicture)));
            // GetPictureFromIPicture turns the control's returned OLE picture back into an Image,
            // so callers receive a System.Drawing type and not the COM picture.
            return AxHost.GetPictureFromIPicture(this.ocx.ColorReduction(var_pPicture_cast, nNumColors));
        }
        public virtual System.Drawing.Image NoiseReduction(System.Drawing.Image pPicture, int nXNoise, int nYNoise)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("NoiseReduction", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // This follows the same conversion path as ColorReduction, and the two noise amounts
            // are passed through unchanged as ints.
            stdole.StdPicture var_pPicture_cast = ((stdole.StdPicture)(AxHost.GetIPictureFromPicture(pPicture)));
            return AxHost.GetPictureFromIPicture(this.ocx.NoiseReduction(var_pPicture_cast, nXNoise, nYNoise));
        }
        public virtual System.Drawing.Image Vectorize(System.Drawing.Image pPicture, int nMinPointSize)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Vectorize", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Vectorize follows the same route from Image to StdPicture and back, and
            // nMinPointSize is forwarded unchanged.
            stdole.StdPicture var_pPicture_cast = ((stdole.StdPicture)(AxHost.GetIPictureFromPicture(pPicture)));
            return AxHost.GetPictureFromIPicture(this.ocx.Vectorize(var_pPicture_cast, nMinPointSize));
        }
        /// <summary>
        /// The no-argument forms of Undo and Redo omit the level through reflection. The control
        /// supplies the default.
        /// </summary>
        public virtual short Undo()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Undo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // The array has a single slot holding Missing.Value for the omitted level.
            object[] var_parameters = new object[] {
                    System.Reflection.Missing.Value};
            System.Reflection.MethodInfo var_invoke_method = typeof(MetaDrawLib._DMetaDraw).GetMethod("Undo");
            // The unboxing cast requires a short return.
            return ((short)(var_invoke_method.Invoke(this.ocx, var_parameters)));
        }
        /// <summary>
        /// Supplying nLevel sends the boxed value as the level, and the method returns the same
        /// short result type as the omitting overload.
        /// </summary>
        public virtual short Undo(object nLevel)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Undo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Undo(nLevel);
        }
        public virtual short Redo()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Redo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] var_parameters = new object[] {
                    System.Reflection.Missing.Value};
            System.Reflection.MethodInfo var_invoke_method = typeof(MetaDrawLib._DMetaDraw).GetMethod("Redo");
            // Redo mirrors Undo, using the same single-slot array and the same short unboxing.
            return ((short)(var_invoke_method.Invoke(this.ocx, var_parameters)));
        }
        public virtual short Redo(object nLevel)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Redo", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Redo(nLevel);
        }
        /// <summary>
        /// Omits the optional options argument through reflection.
        /// </summary>
        public virtual int EmbeddedControls()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("EmbeddedControls", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] var_parameters = new object[] {
                    System.Reflection.Missing.Value};
            System.Reflection.MethodInfo var_invoke_method = typeof(MetaDrawLib._DMetaDraw).GetMethod("EmbeddedControls");
            // The cast requires a boxed int return, as in the other int-returning reflection
            // overloads.
            return ((int)(var_invoke_method.Invoke(this.ocx, var_parameters)));
        }
        public virtual int EmbeddedControls(object nOptions)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("EmbeddedControls", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.EmbeddedControls(nOptions);
        }
        /// <summary>
        /// ObjectsInRect forwards the rectangle and crdType unchanged and returns the control's int
        /// result.
        /// </summary>
        public virtual int ObjectsInRect(int x1, int y1, int x2, int y2, short crdType)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ObjectsInRect", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ObjectsInRect(x1, y1, x2, y2, crdType);
        }
        /// <summary>
        /// This takes an object handle and options given as a short, and the wrapper does not
        /// validate the handle.
        /// </summary>
        public virtual int ObjectsOverlappedBy(int hndObj, short nOptions)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ObjectsOverlappedBy", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ObjectsOverlappedBy(hndObj, nOptions);
        }
        /// <summary>
        /// The four picture values and crdType are forwarded in order, with no conversion.
        /// </summary>
        public virtual int ChangeLogicalCoords(int picLeft, int picTop, int picWidth, int picHeight, short crdType)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ChangeLogicalCoords", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ChangeLogicalCoords(picLeft, picTop, picWidth, picHeight, crdType);
        }
        /// <summary>
        /// Clear takes no arguments and returns nothing, so its whole effect lies within the
        /// control.
        /// </summary>
        public virtual void Clear()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("Clear", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.Clear();
        }
        /// <summary>
        /// AddObject takes the rectangle as left, top, right and bottom with no crdType argument,
        /// unlike SetBounds and GetBounds.
        /// </summary>
        public virtual void AddObject(short objType, int left, int top, int right, int bottom)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddObject", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AddObject(objType, left, top, right, bottom);
        }
        /// <summary>
        /// Only objType is passed; unlike AddObject, no rectangle is given.
        /// </summary>
        public virtual void AddObjectDefault(short objType)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("AddObjectDefault", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AddObjectDefault(objType);
        }
        /// <summary>
        /// The handle is an int that the wrapper forwards without checking.
        /// </summary>
        public virtual void RemoveObject(int objHandle)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RemoveObject", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RemoveObject(objHandle);
        }
        /// <summary>
        /// The four edges are returned through ref parameters, so their incoming values may be
        /// overwritten.
        /// </summary>
        public virtual void GetBounds(ref int left, ref int top, ref int right, ref int bottom, short crdType)
        {
            // The parameters are ref rather than out, so C# requires each variable to be assigned
            // first, for example int l = 0, t = 0, r = 0, b = 0. crdType selects the system in
            // which the results are given.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetBounds", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.GetBounds(ref left, ref top, ref right, ref bottom, crdType);
        }
        /// <summary>
        /// SetBounds takes the same four edges as GetBounds, in the same order, but by value.
        /// </summary>
        public virtual void SetBounds(int left, int top, int right, int bottom, short crdType)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetBounds", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetBounds(left, top, right, bottom, crdType);
        }
        /// <summary>
        /// This links two objects by their int handles, and linkType is a short forwarded
        /// unchanged.
        /// </summary>
        public virtual void CreateLink(int object1, int object2, short linkType)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CreateLink", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.CreateLink(object1, object2, linkType);
        }
        /// <summary>
        /// nIdx is a short point index, and x and y are given in the system named by crdType.
        /// </summary>
        public virtual void SetLinkPoint(short nIdx, int x, int y, short crdType)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetLinkPoint", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.SetLinkPoint(nIdx, x, y, crdType);
        }
        /// <summary>
        /// parArr is a single ref int. How many values the control writes from that address is
        /// determined by parNum.
        /// </summary>
        public virtual int GetParams(int parFirst, int parNum, ref int parArr, short crdType)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("GetParams", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.GetParams(parFirst, parNum, ref parArr, crdType);
        }
        /// <summary>
        /// Unlike GetParams, parArr here is passed by value, so the caller's variable still refers
        /// to the same object after the call.
        /// </summary>
        public virtual int SetParams(int parFirst, int parNum, object parArr, short crdType)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SetParams", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetParams(parFirst, parNum, parArr, crdType);
        }
        /// <summary>
        /// The offsets are passed by reference, so the control may adjust them and the caller sees
        /// the final values.
        /// </summary>
        public virtual short MoveObjects(ref int ofsX, ref int ofsY, short crdType)
        {
            // Both offsets must be assigned before the call because they are ref. The short result
            // is returned separately from the adjusted offsets.
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("MoveObjects", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.MoveObjects(ref ofsX, ref ofsY, crdType);
        }
        /// <summary>
        /// fAngle is a float, and x and y are given in crdType's system. Nothing is converted in
        /// the wrapper.
        /// </summary>
        public virtual void RotateObjects(int x, int y, float fAngle, short crdType)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RotateObjects", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RotateObjects(x, y, fAngle, crdType);
        }
        /// <summary>
        /// WebGoBack and WebGoForward take no arguments and return the control's short result
        /// unchanged.
        /// </summary>
        public virtual short WebGoBack()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("WebGoBack", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.WebGoBack();
        }
        public virtual short WebGoForward()
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("WebGoForward", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.WebGoForward();
        }
        /// <summary>
        /// targetFrame and hlnf are typed object and have no overload that omits them, so every
        /// caller must supply both.
        /// </summary>
        public virtual short WebNavigate(string url, object targetFrame, object hlnf)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("WebNavigate", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.WebNavigate(url, targetFrame, hlnf);
        }
        /// <summary>
        /// LoadData and SaveData forward the file name string unchanged and return a short from the
        /// control.
        /// </summary>
        public virtual short LoadData(string szFlName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("LoadData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.LoadData(szFlName);
        }
        public virtual short SaveData(string szFlName)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("SaveData", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SaveData(szFlName);
        }
        /// <summary>
        /// varTagVal is an object, so the tag value to match can be any variant-compatible type,
        /// while nOptions is an int.
        /// </summary>
        public virtual int FindObjectTags(string szTagName, object varTagVal, int nOptions)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("FindObjectTags", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.FindObjectTags(szTagName, varTagVal, nOptions);
        }
        /// <summary>
        /// ObjectsHitTest and ObjectHitMarker take the same position arguments, but they are
        /// separate COM calls with separate short results.
        /// </summary>
        public virtual short ObjectsHitTest(int posX, int posY, short crdType)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("ObjectsHitTest", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.ObjectsHitTest(posX, posY, crdType);
        }
        /// <summary>
        /// This overload omits the picture source through reflection.
        /// </summary>
        public virtual short CopyToClipboard(short clBrdMask)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CopyToClipboard", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // clBrdMask goes in slot 0, and slot 1 holds Missing.Value for the omitted picture
            // source.
            object[] var_parameters = new object[] {
                    clBrdMask,
                    System.Reflection.Missing.Value};
            System.Reflection.MethodInfo var_invoke_method = typeof(MetaDrawLib._DMetaDraw).GetMethod("CopyToClipboard");
            return ((short)(var_invoke_method.Invoke(this.ocx, var_parameters)));
        }
        public virtual short CopyToClipboard(short clBrdMask, object picSrc)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("CopyToClipboard", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.CopyToClipboard(clBrdMask, picSrc);
        }
        /// <summary>
        /// This overload omits the destination through reflection.
        /// </summary>
        public virtual short PasteFromClipboard(short clBrdMask)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("PasteFromClipboard", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            object[] var_parameters = new object[] {
                    clBrdMask,
                    System.Reflection.Missing.Value};
            System.Reflection.MethodInfo var_invoke_method = typeof(MetaDrawLib._DMetaDraw).GetMethod("PasteFromClipboard");
            // The short cast requires a boxed short return, as in CopyToClipboard.
            return ((short)(var_invoke_method.Invoke(this.ocx, var_parameters)));
        }
        public virtual short PasteFromClipboard(short clBrdMask, object picDst)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("PasteFromClipboard", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.PasteFromClipboard(clBrdMask, picDst);
        }
        /// <summary>
        /// nFlags is forwarded as a short, and the method returns nothing.
        /// </summary>
        public virtual void RotatePicture(short nFlags)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("RotatePicture", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.RotatePicture(nFlags);
        }
        /// <summary>
        /// ObjCount is keyed by an int handle, unlike the short-indexed link and tag accessors.
        /// </summary>
        public virtual int get_ObjCount(int hnd)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ObjCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ObjCount(hnd);
        }
        public virtual void set_ObjCount(int hnd, int param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ObjCount", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ObjCount(hnd, param0);
        }
        /// <summary>
        /// ClientToLogicX and ClientToLogicY are separate indexed accessors, each taking and
        /// returning an int.
        /// </summary>
        public virtual int get_ClientToLogicX(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ClientToLogicX", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ClientToLogicX(index);
        }
        public virtual void set_ClientToLogicX(int index, int param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ClientToLogicX", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ClientToLogicX(index, param0);
        }
        public virtual int get_ClientToLogicY(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_ClientToLogicY", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_ClientToLogicY(index);
        }
        public virtual void set_ClientToLogicY(int index, int param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_ClientToLogicY", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_ClientToLogicY(index, param0);
        }
        public virtual int get_LogicToClientX(int index)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("get_LogicToClientX", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.get_LogicToClientX(index);
        }
        public virtual void set_LogicToClientX(int index, int param0)
        {
            if ((this.ocx == null))
            {
                throw new AxHost.InvalidActiveXStateException("set_LogicToClientX", AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.set_LogicToClientX(index, param0);
        }
        /// <summary>
        /// Called by AxHost once the control exists. The multicaster is created and then advised on
        /// the event interface, and the cookie keeps the connection alive.
        /// </summary>
        protected override void CreateSink()
        {
            // The advise below passes this.ocx, so it depends on AttachInterfaces having set that
            // field first.
            try {
                // The multicaster receives this instance so its COM callbacks can reach the
                // internal Raise methods. Each call creates a new multicaster and replaces any
                // earlier reference.
                this.eventMulticaster = new AxMetaDrawEventMulticaster(this);
                // The typeof must name the control's source event interface, or the advise fails.
                // Any failure is swallowed, which leaves the control without .NET events and gives
                // no error.
                this.cookie = new AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(MetaDrawLib._DMetaDrawEvents));
            }
            catch (Exception)
            {
            }
        }
        /// <summary>
        /// Disconnects the event connection when AxHost detaches. Exceptions are swallowed,
        /// including a null cookie when CreateSink failed earlier.
        /// </summary>
        protected override void DetachSink()
        {
            // Disconnect ends the advise, so the Raise methods are no longer reached. The handler
            // fields are left as they are, so subscribers stay attached if the sink is created
            // again.
            try
            {
                this.cookie.Disconnect();
            }
            catch (Exception)
            {
            }
        }
        /// <summary>
        /// Casts the created control to its dispatch interface. If the cast throws, ocx stays null
        /// and every member then raises InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces() {
            // Any exception from GetOcx or from the cast is caught here, so control creation
            // continues while ocx remains unset.
            try {
                this.ocx = ((MetaDrawLib._DMetaDraw)(this.GetOcx()));
            }
            catch (Exception)
            {
            }
        }
        /// <summary>
        /// Each Raise method is called by the multicaster when the COM event fires. It invokes the
        /// subscribers only when at least one exists.
        /// </summary>
        internal void RaiseOnClickEvent(object sender, EventArgs e) {
            // The field is read twice, for the test and for the call, without a local copy. A
            // removal on another thread between the two reads could leave it null.
            if ((m_onEventClick != null)) {
                m_onEventClick(sender, e);
            }
        }
        
        /// <summary>
        /// This follows the same pattern as RaiseOnClickEvent. Handlers run in the order they were
        /// added, and if one throws, the later ones do not run and the exception goes back to the
        /// caller of this method.
        /// </summary>
        internal void RaiseOnDblClick(object sender, EventArgs e) {
            if ((m_onEventDblClick != null)) {
                m_onEventDblClick(sender, e);
            }
        }
        
        /// <summary>
        /// The event argument classes come from the library, and handlers receive the control's own
        /// parameter values unchanged.
        /// </summary>
        internal void RaiseOnKeyDownEvent(object sender, _DMetaDrawEvents_KeyDownEvent e) {
            // Every handler in the list receives the same e object, so a change one handler makes
            // to its properties is seen by each later handler.
            if ((m_onEventKeyDownEvent != null)) {
                m_onEventKeyDownEvent(sender, e);
            }
        }
        
        internal void RaiseOnKeyPressEvent(object sender, _DMetaDrawEvents_KeyPressEvent e) {
            if ((m_onEventKeyPressEvent != null)) {
                m_onEventKeyPressEvent(sender, e);
            }
        }
        
        internal void RaiseOnKeyUpEvent(object sender, _DMetaDrawEvents_KeyUpEvent e) {
            if ((m_onEventKeyUpEvent != null)) {
                m_onEventKeyUpEvent(sender, e);
            }
        }

        internal void RaiseOnMouseDownEvent(object sender, _DMetaDrawEvents_MouseDownEvent e) {
            if ((m_onEventMouseDownEvent != null)) {
                m_onEventMouseDownEvent(sender, e);
            }
        }

        /// <summary>
        /// MouseMove handlers run once per raise, in subscription order, on whatever thread
        /// delivers the call into this method.
        /// </summary>
        internal void RaiseOnMouseMoveEvent(object sender, _DMetaDrawEvents_MouseMoveEvent e) {
            if ((m_onEventMouseMoveEvent != null)) {
                m_onEventMouseMoveEvent(sender, e);
            }
        }
        
        internal void RaiseOnMouseUpEvent(object sender, _DMetaDrawEvents_MouseUpEvent e) {
            if ((m_onEventMouseUpEvent != null)) {
                m_onEventMouseUpEvent(sender, e);
            }
        }
        
        internal void RaiseOnScroll(object sender, EventArgs e) {
            if ((m_onEventScroll != null)) {
                m_onEventScroll(sender, e);
            }
        }
        
        internal void RaiseOnChange(object sender, _DMetaDrawEvents_ChangeEvent e) {
            if ((m_onEventChange != null)) {
                m_onEventChange(sender, e);
            }
        }
        
        internal void RaiseOnHitObject(object sender, _DMetaDrawEvents_HitObjectEvent e) {
            if ((m_onEventHitObject != null)) {
                m_onEventHitObject(sender, e);
            }
        }
        
        internal void RaiseOnOnHotSpot(object sender, _DMetaDrawEvents_OnHotSpotEvent e) {
            if ((m_onEventOnHotSpot != null)) {
                m_onEventOnHotSpot(sender, e);
            }
        }
        
        internal void RaiseOnExport(object sender, _DMetaDrawEvents_ExportEvent e) {
            if ((m_onEventExport != null)) {
                m_onEventExport(sender, e);
            }
        }
        
        internal void RaiseOnDropFile(object sender, _DMetaDrawEvents_DropFileEvent e) {
            if ((m_onEventDropFile != null)) {
                m_onEventDropFile(sender, e);
            }
        }
        
        internal void RaiseOnMouseWheelEvent(object sender, _DMetaDrawEvents_MouseWheelEvent e) {
            if ((m_onEventMouseWheelEvent != null)) {
                m_onEventMouseWheelEvent(sender, e);
            }
        }
        
        /// <summary>
        /// The drag-and-drop events follow the same null-checked dispatch as the others. Any change
        /// a handler makes to the argument object is visible only if the multicaster copies it back
        /// to COM.
        /// </summary>
        internal void RaiseOnOLEDragDrop(object sender, _DMetaDrawEvents_OLEDragDropEvent e) {
            // When no OLEDragDrop handler is attached, the null test skips the call, so e is
            // passed on untouched.
            if ((m_onEventOLEDragDrop != null)) {
                m_onEventOLEDragDrop(sender, e);
            }
        }
        
        internal void RaiseOnOLEDragOver(object sender, _DMetaDrawEvents_OLEDragOverEvent e) {
            if ((m_onEventOLEDragOver != null)) {
                m_onEventOLEDragOver(sender, e);
            }
        }
        
        internal void RaiseOnOLEGiveFeedback(object sender, _DMetaDrawEvents_OLEGiveFeedbackEvent e) {
            if ((m_onEventOLEGiveFeedback != null)) {
                m_onEventOLEGiveFeedback(sender, e);
            }
        }
        
        internal void RaiseOnOLEStartDrag(object sender, _DMetaDrawEvents_OLEStartDragEvent e) {
            if ((m_onEventOLEStartDrag != null)) {
                m_onEventOLEStartDrag(sender, e);
            }
        }
        
        internal void RaiseOnOLESetData(object sender, _DMetaDrawEvents_OLESetDataEvent e) {
            if ((m_onEventOLESetData != null)) {
                m_onEventOLESetData(sender, e);
            }
        }
        
        internal void RaiseOnOLECompleteDrag(object sender, _DMetaDrawEvents_OLECompleteDragEvent e) {
            if ((m_onEventOLECompleteDrag != null)) {
                m_onEventOLECompleteDrag(sender, e);
            }
        }
        
        /// <summary>
        /// This last raise method uses the same null test and direct call as the others. A new
        /// event would need its own field, accessor pair and raise method like these.
        /// </summary>
        internal void RaiseOnHitObjectDouble(object sender, _DMetaDrawEvents_HitObjectDoubleEvent e) {
            if ((m_onEventHitObjectDouble != null)) {
                m_onEventHitObjectDouble(sender, e);
            }
        }
    }
}
