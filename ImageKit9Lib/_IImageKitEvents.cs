/*
 * Declares the control's event surface in three layers: a parameterless void delegate type for
 * each event, the dispatch interface _IImageKitEvents that the control calls on a sink, and the
 * .NET-facing _IImageKitEvents_Event that clients subscribe to. When a client subscribes through
 * _IImageKitEvents_Event, the runtime hands the call to _IImageKitEvents_EventProvider, which
 * connects a _IImageKitEvents_SinkHelper. The control then calls the sink's method by DispId, and
 * the sink calls the stored delegate. The three lists run in the same order, and each event uses
 * its delegate type, its interface method and its event name together.
 */
namespace ImageKit9Lib
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// Every delegate here takes no parameters and returns void, so a handler receives no data with
    /// the event. The sink helper calls each one with an empty argument list, so adding a parameter
    /// here alone stops the sink helper from compiling.
    /// </summary>
    public delegate void _IImageKitEvents_ClickEventHandler();
    public delegate void _IImageKitEvents_DblClickEventHandler();
    public delegate void _IImageKitEvents_KeyDownEventHandler();
    public delegate void _IImageKitEvents_KeyPressEventHandler();
    public delegate void _IImageKitEvents_KeyUpEventHandler();
    public delegate void _IImageKitEvents_MouseDownEventHandler();
    public delegate void _IImageKitEvents_MouseMoveEventHandler();
    public delegate void _IImageKitEvents_MouseUpEventHandler();
    public delegate void _IImageKitEvents_StartDispImageEventHandler();
    public delegate void _IImageKitEvents_EndDispImageEventHandler();
    public delegate void _IImageKitEvents_GetDragDropFileNameEventHandler();
    public delegate void _IImageKitEvents_ScrollDispImageEventHandler();
    public delegate void _IImageKitEvents_MouseWheelUpImageEventHandler();
    public delegate void _IImageKitEvents_MouseWheelDownImageEventHandler();
    public delegate void _IImageKitEvents_MouseDownSelectLayerImageEventHandler();
    public delegate void _IImageKitEvents_MouseUpSelectLayerImageEventHandler();
    public delegate void _IImageKitEvents_MouseDownImageEventHandler();
    public delegate void _IImageKitEvents_MouseUpImageEventHandler();
    public delegate void _IImageKitEvents_MouseMoveImageEventHandler();
    public delegate void _IImageKitEvents_ProgressEventHandler();
    public delegate void _IImageKitEvents_StartLoadEventHandler();
    public delegate void _IImageKitEvents_EndLoadEventHandler();
    public delegate void _IImageKitEvents_StartSaveEventHandler();
    public delegate void _IImageKitEvents_EndSaveEventHandler();
    public delegate void _IImageKitEvents_BeforeScanEventHandler();
    public delegate void _IImageKitEvents_ScanningEventHandler();
    public delegate void _IImageKitEvents_AfterScanEventHandler();
    public delegate void _IImageKitEvents_StartRasterToVectorEventHandler();
    public delegate void _IImageKitEvents_EndRasterToVectorEventHandler();
    public delegate void _IImageKitEvents_SelEditFuncEventHandler();
    public delegate void _IImageKitEvents_SelEditObjEventHandler();
    public delegate void _IImageKitEvents_StartPopUpMenuEventHandler();
    public delegate void _IImageKitEvents_EndPopUpMenuEventHandler();
    public delegate void _IImageKitEvents_EditToolBarEventHandler();
    public delegate void _IImageKitEvents_PanWindowEventHandler();
    public delegate void _IImageKitEvents_ClickOnPanWindowEventHandler();
    public delegate void _IImageKitEvents_MagnifierMouseDownEventHandler();
    public delegate void _IImageKitEvents_MagnifierMouseMoveEventHandler();
    public delegate void _IImageKitEvents_MagnifierMouseUpEventHandler();
    public delegate void _IImageKitEvents_StartVectorToRasterEventHandler();
    /// <summary>
    /// This is the last delegate type. A new event needs its own type here, because both its event
    /// in _IImageKitEvents_Event and its field in the sink helper are typed by it.
    /// </summary>
    public delegate void _IImageKitEvents_EndVectorToRasterEventHandler();

    /// <summary>
    /// The control's source interface: it calls these on every advised sink. Click to MouseUp
    /// carry the standard stock-event DispIds; the control's own events are numbered from 1 in
    /// the order of the type library.
    /// </summary>
    [ComImport, Guid("C029113B-1E04-48D0-AA08-89F2F908EFA3"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType((short) 0x1000)]
    public interface _IImageKitEvents
    {
        /// <summary>
        /// InterfaceIsIDispatch means the control reaches these methods only through
        /// IDispatch::Invoke with the number given in DispId. That number, not the method's name or
        /// its position in this list, decides which method runs, so swapping two numbers or giving
        /// two methods the same one sends the control's calls to the wrong handler.
        /// </summary>
        [DispId(-600)]
        void Click();
        [DispId(-601)]
        void DblClick();
        [DispId(-602)]
        void KeyDown();
        [DispId(-603)]
        void KeyPress();
        [DispId(-604)]
        void KeyUp();
        [DispId(-605)]
        void MouseDown();
        [DispId(-606)]
        void MouseMove();
        [DispId(-607)]
        void MouseUp();
        /// <summary>
        /// StartDispImage opens the control's own range at 1. These values must match what the
        /// control fires, so renaming a method here is harmless, but renumbering it makes the sink
        /// answer to a different event.
        /// </summary>
        [DispId(1)]
        void StartDispImage();
        [DispId(2)]
        void EndDispImage();
        [DispId(3)]
        void GetDragDropFileName();
        [DispId(4)]
        void ScrollDispImage();
        [DispId(5)]
        void MouseWheelUpImage();
        [DispId(6)]
        void MouseWheelDownImage();
        [DispId(7)]
        void MouseDownSelectLayerImage();
        [DispId(8)]
        void MouseUpSelectLayerImage();
        [DispId(9)]
        void MouseDownImage();
        [DispId(10)]
        void MouseUpImage();
        [DispId(11)]
        void MouseMoveImage();
        /// <summary>
        /// Like every method in this interface, Progress takes no arguments, so the call itself
        /// carries no amount of progress to the sink.
        /// </summary>
        [DispId(12)]
        void Progress();
        [DispId(13)]
        void StartLoad();
        [DispId(14)]
        void EndLoad();
        [DispId(15)]
        void StartSave();
        [DispId(16)]
        void EndSave();
        [DispId(17)]
        void BeforeScan();
        [DispId(18)]
        void Scanning();
        [DispId(19)]
        void AfterScan();
        [DispId(20)]
        void StartRasterToVector();
        [DispId(21)]
        void EndRasterToVector();
        [DispId(22)]
        void SelEditFunc();
        [DispId(23)]
        void SelEditObj();
        [DispId(24)]
        void StartPopUpMenu();
        [DispId(25)]
        void EndPopUpMenu();
        [DispId(26)]
        void EditToolBar();
        [DispId(27)]
        void PanWindow();
        [DispId(28)]
        void ClickOnPanWindow();
        [DispId(29)]
        void MagnifierMouseDown();
        [DispId(30)]
        void MagnifierMouseMove();
        [DispId(31)]
        void MagnifierMouseUp();
        [DispId(32)]
        void StartVectorToRaster();
        /// <summary>
        /// DispId 33 closes the range: the numbers 1 to 33 run without gaps, one for each method
        /// from StartDispImage on.
        /// </summary>
        [DispId(33)]
        void EndVectorToRaster();
    }

    /// <summary>
    /// The events of the control as .NET events. ComEventInterface routes each add and remove to
    /// _IImageKitEvents_EventProvider, which connects a sink to the control's connection point.
    /// </summary>
    [ComEventInterface(typeof(_IImageKitEvents), typeof(_IImageKitEvents_EventProvider)), ComVisible(false), TypeLibType((short) 0x10)]
    public interface _IImageKitEvents_Event
    {
        /// <summary>
        /// Each event here pairs by name with an explicit accessor in
        /// _IImageKitEvents_EventProvider. Because that class implements this interface, removing
        /// or renaming an event here breaks its build. The delegate type must also be the same one
        /// the sink helper stores for the event.
        /// </summary>
        event _IImageKitEvents_ClickEventHandler Click;
        event _IImageKitEvents_DblClickEventHandler DblClick;
        event _IImageKitEvents_KeyDownEventHandler KeyDown;
        event _IImageKitEvents_KeyPressEventHandler KeyPress;
        event _IImageKitEvents_KeyUpEventHandler KeyUp;
        event _IImageKitEvents_MouseDownEventHandler MouseDown;
        event _IImageKitEvents_MouseMoveEventHandler MouseMove;
        event _IImageKitEvents_MouseUpEventHandler MouseUp;
        event _IImageKitEvents_StartDispImageEventHandler StartDispImage;
        event _IImageKitEvents_EndDispImageEventHandler EndDispImage;
        event _IImageKitEvents_GetDragDropFileNameEventHandler GetDragDropFileName;
        event _IImageKitEvents_ScrollDispImageEventHandler ScrollDispImage;
        event _IImageKitEvents_MouseWheelUpImageEventHandler MouseWheelUpImage;
        event _IImageKitEvents_MouseWheelDownImageEventHandler MouseWheelDownImage;
        event _IImageKitEvents_MouseDownSelectLayerImageEventHandler MouseDownSelectLayerImage;
        event _IImageKitEvents_MouseUpSelectLayerImageEventHandler MouseUpSelectLayerImage;
        event _IImageKitEvents_MouseDownImageEventHandler MouseDownImage;
        event _IImageKitEvents_MouseUpImageEventHandler MouseUpImage;
        event _IImageKitEvents_MouseMoveImageEventHandler MouseMoveImage;
        event _IImageKitEvents_ProgressEventHandler Progress;
        event _IImageKitEvents_StartLoadEventHandler StartLoad;
        event _IImageKitEvents_EndLoadEventHandler EndLoad;
        event _IImageKitEvents_StartSaveEventHandler StartSave;
        event _IImageKitEvents_EndSaveEventHandler EndSave;
        event _IImageKitEvents_BeforeScanEventHandler BeforeScan;
        event _IImageKitEvents_ScanningEventHandler Scanning;
        event _IImageKitEvents_AfterScanEventHandler AfterScan;
        event _IImageKitEvents_StartRasterToVectorEventHandler StartRasterToVector;
        event _IImageKitEvents_EndRasterToVectorEventHandler EndRasterToVector;
        event _IImageKitEvents_SelEditFuncEventHandler SelEditFunc;
        event _IImageKitEvents_SelEditObjEventHandler SelEditObj;
        event _IImageKitEvents_StartPopUpMenuEventHandler StartPopUpMenu;
        event _IImageKitEvents_EndPopUpMenuEventHandler EndPopUpMenu;
        event _IImageKitEvents_EditToolBarEventHandler EditToolBar;
        event _IImageKitEvents_PanWindowEventHandler PanWindow;
        event _IImageKitEvents_ClickOnPanWindowEventHandler ClickOnPanWindow;
        event _IImageKitEvents_MagnifierMouseDownEventHandler MagnifierMouseDown;
        event _IImageKitEvents_MagnifierMouseMoveEventHandler MagnifierMouseMove;
        event _IImageKitEvents_MagnifierMouseUpEventHandler MagnifierMouseUp;
        event _IImageKitEvents_StartVectorToRasterEventHandler StartVectorToRaster;
        /// <summary>
        /// This is the last event. The order of events in this interface has no effect on dispatch,
        /// which goes by the DispIds in _IImageKitEvents.
        /// </summary>
        event _IImageKitEvents_EndVectorToRasterEventHandler EndVectorToRaster;
    }
}
