/*
 * Implements every event of _IImageKitEvents_Event explicitly. Each add and remove accessor passes
 * the subscriber's delegate, unchanged, to the add_ or remove_ method named after the event. The
 * accessors keep no state and have no backing field, so no event can be raised from this class;
 * connecting and disconnecting are done by those methods, and the control later reaches the
 * handler through a _IImageKitEvents_SinkHelper. Because the implementation is explicit, a client
 * reaches these events only through an _IImageKitEvents_Event reference, which the runtime routes
 * here as ComEventInterface declares.
 */
namespace ImageKit9Lib
{
    /// <summary>
    /// The events of _IImageKitEvents_Event, each handed on to the add_ and remove_ method of the
    /// same name in the other part of this class.
    /// </summary>
    internal sealed partial class _IImageKitEvents_EventProvider
    {
        /// <summary>
        /// Because this is an explicit implementation, Click is not a member of the class itself,
        /// so code inside this class must also cast to _IImageKitEvents_Event to subscribe. C#
        /// requires both add and remove once either accessor is written.
        /// </summary>
        event _IImageKitEvents_ClickEventHandler _IImageKitEvents_Event.Click
        {
            // value is the delegate on the right of += and is passed through here without any null
            // check. For example, a client writing x.Click += h ends up in add_Click(h).
            add { add_Click(value); }
            // Nothing here pairs this removal with an earlier add; working out which subscription
            // to drop from the delegate given is left entirely to remove_Click.
            remove { remove_Click(value); }
        }
        event _IImageKitEvents_DblClickEventHandler _IImageKitEvents_Event.DblClick
        {
            add { add_DblClick(value); }
            remove { remove_DblClick(value); }
        }
        event _IImageKitEvents_KeyDownEventHandler _IImageKitEvents_Event.KeyDown
        {
            add { add_KeyDown(value); }
            remove { remove_KeyDown(value); }
        }
        event _IImageKitEvents_KeyPressEventHandler _IImageKitEvents_Event.KeyPress
        {
            add { add_KeyPress(value); }
            remove { remove_KeyPress(value); }
        }
        event _IImageKitEvents_KeyUpEventHandler _IImageKitEvents_Event.KeyUp
        {
            add { add_KeyUp(value); }
            remove { remove_KeyUp(value); }
        }
        event _IImageKitEvents_MouseDownEventHandler _IImageKitEvents_Event.MouseDown
        {
            add { add_MouseDown(value); }
            remove { remove_MouseDown(value); }
        }
        event _IImageKitEvents_MouseMoveEventHandler _IImageKitEvents_Event.MouseMove
        {
            add { add_MouseMove(value); }
            remove { remove_MouseMove(value); }
        }
        /// <summary>
        /// MouseUp ends the stock events. The accessors below forward the control's own events in
        /// the same way, and their order here has no bearing on which DispId fires them.
        /// </summary>
        event _IImageKitEvents_MouseUpEventHandler _IImageKitEvents_Event.MouseUp
        {
            add { add_MouseUp(value); }
            remove { remove_MouseUp(value); }
        }
        /// <summary>
        /// StartDispImage is the first of the control's own events. Its accessors have exactly the
        /// shape of the stock ones above, because the forwarding does not depend on where an
        /// event's DispId comes from.
        /// </summary>
        event _IImageKitEvents_StartDispImageEventHandler _IImageKitEvents_Event.StartDispImage
        {
            add { add_StartDispImage(value); }
            remove { remove_StartDispImage(value); }
        }
        event _IImageKitEvents_EndDispImageEventHandler _IImageKitEvents_Event.EndDispImage
        {
            add { add_EndDispImage(value); }
            remove { remove_EndDispImage(value); }
        }
        event _IImageKitEvents_GetDragDropFileNameEventHandler _IImageKitEvents_Event.GetDragDropFileName
        {
            add { add_GetDragDropFileName(value); }
            remove { remove_GetDragDropFileName(value); }
        }
        event _IImageKitEvents_ScrollDispImageEventHandler _IImageKitEvents_Event.ScrollDispImage
        {
            add { add_ScrollDispImage(value); }
            remove { remove_ScrollDispImage(value); }
        }
        event _IImageKitEvents_MouseWheelUpImageEventHandler _IImageKitEvents_Event.MouseWheelUpImage
        {
            add { add_MouseWheelUpImage(value); }
            remove { remove_MouseWheelUpImage(value); }
        }
        event _IImageKitEvents_MouseWheelDownImageEventHandler _IImageKitEvents_Event.MouseWheelDownImage
        {
            add { add_MouseWheelDownImage(value); }
            remove { remove_MouseWheelDownImage(value); }
        }
        event _IImageKitEvents_MouseDownSelectLayerImageEventHandler _IImageKitEvents_Event.MouseDownSelectLayerImage
        {
            add { add_MouseDownSelectLayerImage(value); }
            remove { remove_MouseDownSelectLayerImage(value); }
        }
        event _IImageKitEvents_MouseUpSelectLayerImageEventHandler _IImageKitEvents_Event.MouseUpSelectLayerImage
        {
            add { add_MouseUpSelectLayerImage(value); }
            remove { remove_MouseUpSelectLayerImage(value); }
        }
        event _IImageKitEvents_MouseDownImageEventHandler _IImageKitEvents_Event.MouseDownImage
        {
            add { add_MouseDownImage(value); }
            remove { remove_MouseDownImage(value); }
        }
        event _IImageKitEvents_MouseUpImageEventHandler _IImageKitEvents_Event.MouseUpImage
        {
            add { add_MouseUpImage(value); }
            remove { remove_MouseUpImage(value); }
        }
        event _IImageKitEvents_MouseMoveImageEventHandler _IImageKitEvents_Event.MouseMoveImage
        {
            add { add_MouseMoveImage(value); }
            remove { remove_MouseMoveImage(value); }
        }
        /// <summary>
        /// Subscribing here is not tied to any operation of the control. Adding a Progress handler
        /// at any moment only forwards the delegate, and whether and when it is called depends on
        /// when the control fires DispId 12.
        /// </summary>
        event _IImageKitEvents_ProgressEventHandler _IImageKitEvents_Event.Progress
        {
            add { add_Progress(value); }
            remove { remove_Progress(value); }
        }
        event _IImageKitEvents_StartLoadEventHandler _IImageKitEvents_Event.StartLoad
        {
            add { add_StartLoad(value); }
            remove { remove_StartLoad(value); }
        }
        event _IImageKitEvents_EndLoadEventHandler _IImageKitEvents_Event.EndLoad
        {
            add { add_EndLoad(value); }
            remove { remove_EndLoad(value); }
        }
        event _IImageKitEvents_StartSaveEventHandler _IImageKitEvents_Event.StartSave
        {
            add { add_StartSave(value); }
            // StartSave and EndSave are subscribed separately. Each has its own accessor and add_
            // method, so subscribing to one end of a pair does not subscribe to the other, and a
            // client wanting both must add both.
            remove { remove_StartSave(value); }
        }
        event _IImageKitEvents_EndSaveEventHandler _IImageKitEvents_Event.EndSave
        {
            add { add_EndSave(value); }
            remove { remove_EndSave(value); }
        }
        event _IImageKitEvents_BeforeScanEventHandler _IImageKitEvents_Event.BeforeScan
        {
            add { add_BeforeScan(value); }
            remove { remove_BeforeScan(value); }
        }
        event _IImageKitEvents_ScanningEventHandler _IImageKitEvents_Event.Scanning
        {
            add { add_Scanning(value); }
            remove { remove_Scanning(value); }
        }
        event _IImageKitEvents_AfterScanEventHandler _IImageKitEvents_Event.AfterScan
        {
            add { add_AfterScan(value); }
            remove { remove_AfterScan(value); }
        }
        event _IImageKitEvents_StartRasterToVectorEventHandler _IImageKitEvents_Event.StartRasterToVector
        {
            add { add_StartRasterToVector(value); }
            remove { remove_StartRasterToVector(value); }
        }
        event _IImageKitEvents_EndRasterToVectorEventHandler _IImageKitEvents_Event.EndRasterToVector
        {
            add { add_EndRasterToVector(value); }
            remove { remove_EndRasterToVector(value); }
        }
        event _IImageKitEvents_SelEditFuncEventHandler _IImageKitEvents_Event.SelEditFunc
        {
            add { add_SelEditFunc(value); }
            remove { remove_SelEditFunc(value); }
        }
        event _IImageKitEvents_SelEditObjEventHandler _IImageKitEvents_Event.SelEditObj
        {
            add { add_SelEditObj(value); }
            remove { remove_SelEditObj(value); }
        }
        event _IImageKitEvents_StartPopUpMenuEventHandler _IImageKitEvents_Event.StartPopUpMenu
        {
            add { add_StartPopUpMenu(value); }
            remove { remove_StartPopUpMenu(value); }
        }
        event _IImageKitEvents_EndPopUpMenuEventHandler _IImageKitEvents_Event.EndPopUpMenu
        {
            add { add_EndPopUpMenu(value); }
            remove { remove_EndPopUpMenu(value); }
        }
        event _IImageKitEvents_EditToolBarEventHandler _IImageKitEvents_Event.EditToolBar
        {
            add { add_EditToolBar(value); }
            remove { remove_EditToolBar(value); }
        }
        event _IImageKitEvents_PanWindowEventHandler _IImageKitEvents_Event.PanWindow
        {
            add { add_PanWindow(value); }
            remove { remove_PanWindow(value); }
        }
        event _IImageKitEvents_ClickOnPanWindowEventHandler _IImageKitEvents_Event.ClickOnPanWindow
        {
            add { add_ClickOnPanWindow(value); }
            remove { remove_ClickOnPanWindow(value); }
        }
        event _IImageKitEvents_MagnifierMouseDownEventHandler _IImageKitEvents_Event.MagnifierMouseDown
        {
            add { add_MagnifierMouseDown(value); }
            remove { remove_MagnifierMouseDown(value); }
        }
        event _IImageKitEvents_MagnifierMouseMoveEventHandler _IImageKitEvents_Event.MagnifierMouseMove
        {
            add { add_MagnifierMouseMove(value); }
            remove { remove_MagnifierMouseMove(value); }
        }
        event _IImageKitEvents_MagnifierMouseUpEventHandler _IImageKitEvents_Event.MagnifierMouseUp
        {
            add { add_MagnifierMouseUp(value); }
            remove { remove_MagnifierMouseUp(value); }
        }
        event _IImageKitEvents_StartVectorToRasterEventHandler _IImageKitEvents_Event.StartVectorToRaster
        {
            add { add_StartVectorToRaster(value); }
            remove { remove_StartVectorToRaster(value); }
        }
        /// <summary>
        /// A new event added to _IImageKitEvents_Event needs an explicit accessor pair like this
        /// one, because the class implements that interface and will not compile without it.
        /// </summary>
        event _IImageKitEvents_EndVectorToRasterEventHandler _IImageKitEvents_Event.EndVectorToRaster
        {
            add { add_EndVectorToRaster(value); }
            remove { remove_EndVectorToRaster(value); }
        }
    }
}
