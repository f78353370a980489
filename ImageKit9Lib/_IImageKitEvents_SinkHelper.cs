/*
 * Receives the control's event calls as a COM sink and turns each one into a call on a single
 * stored delegate. The control calls a method of _IImageKitEvents by DispId; the matching method
 * here reads that event's delegate field and invokes it if it is not null, otherwise returning at
 * once. All state sits in public fields set from outside the class: one delegate per event, plus
 * the connection cookie, which this class never reads. A helper with only one delegate set still
 * answers every event of the interface but passes on just that one.
 */
namespace ImageKit9Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The sink that _IImageKitEvents_EventProvider advises on the control's connection point. Each
    /// helper carries the delegate of one subscription and the cookie of its connection, and
    /// passes on only the event whose delegate is set.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None), TypeLibType(TypeLibTypeFlags.FHidden)]
    public sealed class _IImageKitEvents_SinkHelper : _IImageKitEvents
    {
        /// <summary>
        /// Cookie of this helper's connection. In COM's connection-point protocol, Advise hands
        /// this value out and Unadvise needs the same value back, so it must stay unchanged for as
        /// long as the helper is connected.
        /// </summary>
        public int m_dwCookie;
        /// <summary>
        /// Delegate fields start out null, and a field left null turns its method into a no-op. A
        /// field may hold a combined delegate, in which case every handler in it runs in order, and
        /// an exception stops the ones after it.
        /// </summary>
        public _IImageKitEvents_ClickEventHandler m_ClickDelegate;
        public _IImageKitEvents_DblClickEventHandler m_DblClickDelegate;
        public _IImageKitEvents_KeyDownEventHandler m_KeyDownDelegate;
        public _IImageKitEvents_KeyPressEventHandler m_KeyPressDelegate;
        public _IImageKitEvents_KeyUpEventHandler m_KeyUpDelegate;
        public _IImageKitEvents_MouseDownEventHandler m_MouseDownDelegate;
        public _IImageKitEvents_MouseMoveEventHandler m_MouseMoveDelegate;
        public _IImageKitEvents_MouseUpEventHandler m_MouseUpDelegate;
        public _IImageKitEvents_StartDispImageEventHandler m_StartDispImageDelegate;
        public _IImageKitEvents_EndDispImageEventHandler m_EndDispImageDelegate;
        public _IImageKitEvents_GetDragDropFileNameEventHandler m_GetDragDropFileNameDelegate;
        public _IImageKitEvents_ScrollDispImageEventHandler m_ScrollDispImageDelegate;
        public _IImageKitEvents_MouseWheelUpImageEventHandler m_MouseWheelUpImageDelegate;
        public _IImageKitEvents_MouseWheelDownImageEventHandler m_MouseWheelDownImageDelegate;
        public _IImageKitEvents_MouseDownSelectLayerImageEventHandler m_MouseDownSelectLayerImageDelegate;
        public _IImageKitEvents_MouseUpSelectLayerImageEventHandler m_MouseUpSelectLayerImageDelegate;
        public _IImageKitEvents_MouseDownImageEventHandler m_MouseDownImageDelegate;
        public _IImageKitEvents_MouseUpImageEventHandler m_MouseUpImageDelegate;
        public _IImageKitEvents_MouseMoveImageEventHandler m_MouseMoveImageDelegate;
        public _IImageKitEvents_ProgressEventHandler m_ProgressDelegate;
        public _IImageKitEvents_StartLoadEventHandler m_StartLoadDelegate;
        public _IImageKitEvents_EndLoadEventHandler m_EndLoadDelegate;
        public _IImageKitEvents_StartSaveEventHandler m_StartSaveDelegate;
        public _IImageKitEvents_EndSaveEventHandler m_EndSaveDelegate;
        public _IImageKitEvents_BeforeScanEventHandler m_BeforeScanDelegate;
        public _IImageKitEvents_ScanningEventHandler m_ScanningDelegate;
        public _IImageKitEvents_AfterScanEventHandler m_AfterScanDelegate;
        public _IImageKitEvents_StartRasterToVectorEventHandler m_StartRasterToVectorDelegate;
        public _IImageKitEvents_EndRasterToVectorEventHandler m_EndRasterToVectorDelegate;
        public _IImageKitEvents_SelEditFuncEventHandler m_SelEditFuncDelegate;
        public _IImageKitEvents_SelEditObjEventHandler m_SelEditObjDelegate;
        public _IImageKitEvents_StartPopUpMenuEventHandler m_StartPopUpMenuDelegate;
        public _IImageKitEvents_EndPopUpMenuEventHandler m_EndPopUpMenuDelegate;
        public _IImageKitEvents_EditToolBarEventHandler m_EditToolBarDelegate;
        public _IImageKitEvents_PanWindowEventHandler m_PanWindowDelegate;
        public _IImageKitEvents_ClickOnPanWindowEventHandler m_ClickOnPanWindowDelegate;
        public _IImageKitEvents_MagnifierMouseDownEventHandler m_MagnifierMouseDownDelegate;
        public _IImageKitEvents_MagnifierMouseMoveEventHandler m_MagnifierMouseMoveDelegate;
        public _IImageKitEvents_MagnifierMouseUpEventHandler m_MagnifierMouseUpDelegate;
        public _IImageKitEvents_StartVectorToRasterEventHandler m_StartVectorToRasterDelegate;
        public _IImageKitEvents_EndVectorToRasterEventHandler m_EndVectorToRasterDelegate;

        /// <summary>
        /// The constructor is internal, so code outside the assembly cannot create a helper even
        /// though the type is public. With ClassInterfaceType.None, COM sees no class interface,
        /// only _IImageKitEvents, which is how the control's calls arrive.
        /// </summary>
        internal _IImageKitEvents_SinkHelper()
        {
        }

        /// <summary>
        /// Runs when the control invokes DispId -600 on this sink. If m_ClickDelegate is null, the
        /// call returns without effect; if it is set to h, h() runs once on the calling thread
        /// before Click returns to the control.
        /// </summary>
        public void Click()
        {
            // The null test is what lets one helper serve a single event: the control calls the
            // methods of the interface on each advised sink, and any method without a delegate
            // does nothing. An exception thrown by the handler is not caught here, so it leaves
            // through the COM call and reaches the control as a failure result.
            if (m_ClickDelegate != null)
                m_ClickDelegate();
        }
        public void DblClick()
        {
            if (m_DblClickDelegate != null)
                m_DblClickDelegate();
        }
        public void KeyDown()
        {
            if (m_KeyDownDelegate != null)
                m_KeyDownDelegate();
        }
        public void KeyPress()
        {
            if (m_KeyPressDelegate != null)
                m_KeyPressDelegate();
        }
        public void KeyUp()
        {
            if (m_KeyUpDelegate != null)
                m_KeyUpDelegate();
        }
        public void MouseDown()
        {
            if (m_MouseDownDelegate != null)
                m_MouseDownDelegate();
        }
        public void MouseMove()
        {
            if (m_MouseMoveDelegate != null)
                m_MouseMoveDelegate();
        }
        public void MouseUp()
        {
            if (m_MouseUpDelegate != null)
                m_MouseUpDelegate();
        }
        /// <summary>
        /// The control's own events follow the same pattern as the stock ones. No method here
        /// depends on any other having run, so start and end pairs such as StartDispImage and
        /// EndDispImage are passed on independently, with no check that they alternate.
        /// </summary>
        public void StartDispImage()
        {
            if (m_StartDispImageDelegate != null)
                m_StartDispImageDelegate();
        }
        public void EndDispImage()
        {
            if (m_EndDispImageDelegate != null)
                m_EndDispImageDelegate();
        }
        public void GetDragDropFileName()
        {
            if (m_GetDragDropFileNameDelegate != null)
                m_GetDragDropFileNameDelegate();
        }
        public void ScrollDispImage()
        {
            if (m_ScrollDispImageDelegate != null)
                m_ScrollDispImageDelegate();
        }
        public void MouseWheelUpImage()
        {
            if (m_MouseWheelUpImageDelegate != null)
                m_MouseWheelUpImageDelegate();
        }
        public void MouseWheelDownImage()
        {
            if (m_MouseWheelDownImageDelegate != null)
                m_MouseWheelDownImageDelegate();
        }
        public void MouseDownSelectLayerImage()
        {
            if (m_MouseDownSelectLayerImageDelegate != null)
                m_MouseDownSelectLayerImageDelegate();
        }
        public void MouseUpSelectLayerImage()
        {
            if (m_MouseUpSelectLayerImageDelegate != null)
                m_MouseUpSelectLayerImageDelegate();
        }
        public void MouseDownImage()
        {
            if (m_MouseDownImageDelegate != null)
                m_MouseDownImageDelegate();
        }
        public void MouseUpImage()
        {
            if (m_MouseUpImageDelegate != null)
                m_MouseUpImageDelegate();
        }
        public void MouseMoveImage()
        {
            if (m_MouseMoveImageDelegate != null)
                m_MouseMoveImageDelegate();
        }
        /// <summary>
        /// Progress is passed on the same way. The method takes no arguments, so however far the
        /// control has progressed does not travel with this call.
        /// </summary>
        public void Progress()
        {
            if (m_ProgressDelegate != null)
                m_ProgressDelegate();
        }
        public void StartLoad()
        {
            if (m_StartLoadDelegate != null)
                m_StartLoadDelegate();
        }
        public void EndLoad()
        {
            if (m_EndLoadDelegate != null)
                m_EndLoadDelegate();
        }
        public void StartSave()
        {
            if (m_StartSaveDelegate != null)
                m_StartSaveDelegate();
        }
        public void EndSave()
        {
            if (m_EndSaveDelegate != null)
                m_EndSaveDelegate();
        }
        public void BeforeScan()
        {
            if (m_BeforeScanDelegate != null)
                m_BeforeScanDelegate();
        }
        public void Scanning()
        {
            if (m_ScanningDelegate != null)
                m_ScanningDelegate();
        }
        public void AfterScan()
        {
            if (m_AfterScanDelegate != null)
                m_AfterScanDelegate();
        }
        public void StartRasterToVector()
        {
            if (m_StartRasterToVectorDelegate != null)
                m_StartRasterToVectorDelegate();
        }
        public void EndRasterToVector()
        {
            if (m_EndRasterToVectorDelegate != null)
                m_EndRasterToVectorDelegate();
        }
        public void SelEditFunc()
        {
            if (m_SelEditFuncDelegate != null)
                m_SelEditFuncDelegate();
        }
        public void SelEditObj()
        {
            if (m_SelEditObjDelegate != null)
                m_SelEditObjDelegate();
        }
        public void StartPopUpMenu()
        {
            if (m_StartPopUpMenuDelegate != null)
                m_StartPopUpMenuDelegate();
        }
        public void EndPopUpMenu()
        {
            if (m_EndPopUpMenuDelegate != null)
                m_EndPopUpMenuDelegate();
        }
        public void EditToolBar()
        {
            if (m_EditToolBarDelegate != null)
                m_EditToolBarDelegate();
        }
        public void PanWindow()
        {
            if (m_PanWindowDelegate != null)
                m_PanWindowDelegate();
        }
        public void ClickOnPanWindow()
        {
            if (m_ClickOnPanWindowDelegate != null)
                m_ClickOnPanWindowDelegate();
        }
        public void MagnifierMouseDown()
        {
            if (m_MagnifierMouseDownDelegate != null)
                m_MagnifierMouseDownDelegate();
        }
        public void MagnifierMouseMove()
        {
            if (m_MagnifierMouseMoveDelegate != null)
                m_MagnifierMouseMoveDelegate();
        }
        public void MagnifierMouseUp()
        {
            if (m_MagnifierMouseUpDelegate != null)
                m_MagnifierMouseUpDelegate();
        }
        public void StartVectorToRaster()
        {
            if (m_StartVectorToRasterDelegate != null)
                m_StartVectorToRasterDelegate();
        }
        /// <summary>
        /// This is the last method. The class implements _IImageKitEvents, so a method added there
        /// needs a matching method here, with its own delegate field, or the helper no longer
        /// compiles.
        /// </summary>
        public void EndVectorToRaster()
        {
            if (m_EndVectorToRasterDelegate != null)
                m_EndVectorToRasterDelegate();
        }
    }
}
