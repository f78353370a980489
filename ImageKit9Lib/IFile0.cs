/*
 * Declares the managed view of a COM dual interface for file work: dialogs, loading and saving
 * images to disk, memory or a stream, per-channel plane files, and FTP, HTTP and HTTPS transfers.
 * Every member has no managed body; a call goes through the runtime's COM interop to the object
 * that implements the interface. Each method reports its outcome as a bool, and strings cross as
 * BSTRs. One set of network methods takes full server and credential arguments on every call. A
 * second set, the Ex methods, takes only remote paths, while the server and credential arguments
 * appear on FTPConnect and HTTPConnect instead.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.CompilerServices;

namespace ImageKit9Lib
{
    /// <summary>
    /// ComImport with this Guid binds the interface to the COM IID. FDual allows both vtable and
    /// IDispatch calls, so member declaration order sets the vtable slots: inserting, removing or
    /// reordering members shifts every later slot.
    /// </summary>
    [ComImport, Guid("0ED92160-29B1-487B-B10A-6454054741CC"), 
     TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FNonExtensible | TypeLibTypeFlags.FDispatchable)]
    public interface IFile0
    {
        /// <summary>
        /// The DispId values must match the type library for late-bound callers. Values below are
        /// mixed decimal and hex, for example 0x1a is 26, following 25.
        /// </summary>
        [DispId(3), MethodImpl(MethodImplOptions.InternalCall)]
        bool OpenFileDialog();
        [DispId(4), MethodImpl(MethodImplOptions.InternalCall)]
        bool SaveFileDialog();
        /// <summary>
        /// Takes only a LoadFileConstants value and no file name, so the file to read is not passed
        /// through this call.
        /// </summary>
        [DispId(5), MethodImpl(MethodImplOptions.InternalCall)]
        bool LoadFile([In] LoadFileConstants Val);
        /// <summary>
        /// The LONG_PTR alias records the type library's type, while the managed parameter is
        /// always a 64-bit long whatever the process bitness.
        /// </summary>
        [DispId(6), MethodImpl(MethodImplOptions.InternalCall)]
        bool SaveFile([In] SaveFileConstants Val, [In, ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        /// <summary>
        /// In the stand-alone transfer calls, PortNo is a 16-bit short, so a port above 32767 would
        /// need to be passed as its negative two's-complement value.
        /// </summary>
        [DispId(7), MethodImpl(MethodImplOptions.InternalCall)]
        bool FTPGetFile(
            [In, MarshalAs(UnmanagedType.BStr)] string ServerName, 
            [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, 
            short PortNo, 
            bool PassiveMode, 
            [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, 
            [In, MarshalAs(UnmanagedType.BStr)] string UserName, 
            [In, MarshalAs(UnmanagedType.BStr)] string Password, 
            int TransPercent);
        [DispId(8), MethodImpl(MethodImplOptions.InternalCall)]
        bool FTPPutFile(
            [In, MarshalAs(UnmanagedType.BStr)] string ServerName, 
            [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, 
            short PortNo, 
            bool PassiveMode, 
            [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, 
            [In, MarshalAs(UnmanagedType.BStr)] string UserName, 
            [In, MarshalAs(UnmanagedType.BStr)] string Password, 
            int TransPercent);
        /// <summary>
        /// Unlike the get and put calls, delete takes no TransPercent argument.
        /// </summary>
        [DispId(9), MethodImpl(MethodImplOptions.InternalCall)]
        bool FTPDeleteFile(
            [In, MarshalAs(UnmanagedType.BStr)] string ServerName, 
            [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, 
            short PortNo, 
            bool PassiveMode, 
            [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, 
            [In, MarshalAs(UnmanagedType.BStr)] string UserName, 
            [In, MarshalAs(UnmanagedType.BStr)] string Password);
        /// <summary>
        /// Takes both the old remote path and the new name in one call, next to the same server,
        /// proxy, port, passive flag and credential arguments as the other FTP calls.
        /// </summary>
        [DispId(10), MethodImpl(MethodImplOptions.InternalCall)]
        bool FTPRenameFile(
            [In, MarshalAs(UnmanagedType.BStr)] string ServerName, 
            [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, 
            short PortNo, 
            bool PassiveMode, 
            [In, MarshalAs(UnmanagedType.BStr)] string RemoteOldFilePath, 
            [In, MarshalAs(UnmanagedType.BStr)] string RemoteNewFile, 
            [In, MarshalAs(UnmanagedType.BStr)] string UserName, 
            [In, MarshalAs(UnmanagedType.BStr)] string Password);
        /// <summary>
        /// The HTTP variants have no PassiveMode parameter. Otherwise they take the same argument
        /// order as the FTP calls, minus that flag.
        /// </summary>
        [DispId(11), MethodImpl(MethodImplOptions.InternalCall)]
        bool HTTPGetFile(
            [In, MarshalAs(UnmanagedType.BStr)] string ServerName, 
            [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, 
            short PortNo, 
            [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, 
            [In, MarshalAs(UnmanagedType.BStr)] string UserName, 
            [In, MarshalAs(UnmanagedType.BStr)] string Password, 
            int TransPercent);
        [DispId(12), MethodImpl(MethodImplOptions.InternalCall)]
        bool HTTPPutFile(
            [In, MarshalAs(UnmanagedType.BStr)] string ServerName, 
            [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, 
            short PortNo, 
            [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, 
            [In, MarshalAs(UnmanagedType.BStr)] string UserName, 
            [In, MarshalAs(UnmanagedType.BStr)] string Password, 
            int TransPercent);
        /// <summary>
        /// Takes no arguments, so any input it inspects is not passed through this call.
        /// </summary>
        [DispId(13), MethodImpl(MethodImplOptions.InternalCall)]
        bool GetImageFileType();
        [DispId(14), MethodImpl(MethodImplOptions.InternalCall)]
        bool GetImageFileTypeMem();
        /// <summary>
        /// The Mem variants mirror GetImageFileType, LoadFile and SaveFile with identical parameter
        /// lists and differ only in their DispIds.
        /// </summary>
        [DispId(15), MethodImpl(MethodImplOptions.InternalCall)]
        bool LoadFileMem([In] LoadFileConstants Val);
        [DispId(16), MethodImpl(MethodImplOptions.InternalCall)]
        bool SaveFileMem([In] SaveFileConstants Val, [In, ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        [DispId(17), MethodImpl(MethodImplOptions.InternalCall)]
        bool FileLoadAsRawData();
        [DispId(18), MethodImpl(MethodImplOptions.InternalCall)]
        bool FileSaveAsRawData();
        /// <summary>
        /// Takes three separate file names, one per RGB channel. The save counterpart adds the
        /// image handle of the source image.
        /// </summary>
        [DispId(19), MethodImpl(MethodImplOptions.InternalCall)]
        bool RGBBmpPlaneFileLoad([In, MarshalAs(UnmanagedType.BStr)] string RedFileName, [In, MarshalAs(UnmanagedType.BStr)] string GreenFileName, [In, MarshalAs(UnmanagedType.BStr)] string BlueFileName);
        [DispId(20), MethodImpl(MethodImplOptions.InternalCall)]
        bool RGBBmpPlaneFileSave([In, MarshalAs(UnmanagedType.BStr)] string RedFileName, [In, MarshalAs(UnmanagedType.BStr)] string GreenFileName, [In, MarshalAs(UnmanagedType.BStr)] string BlueFileName, [In, ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        /// <summary>
        /// The CMYK pair takes four file names in C, M, Y, K order. The YCC pair takes Y, Cr, Cb,
        /// so Cr comes before Cb in the argument list.
        /// </summary>
        [DispId(21), MethodImpl(MethodImplOptions.InternalCall)]
        bool CMYKBmpPlaneFileLoad([In, MarshalAs(UnmanagedType.BStr)] string CFileName, [In, MarshalAs(UnmanagedType.BStr)] string MFileName, [In, MarshalAs(UnmanagedType.BStr)] string YFileName, [In, MarshalAs(UnmanagedType.BStr)] string KFileName);
        [DispId(22), MethodImpl(MethodImplOptions.InternalCall)]
        bool CMYKBmpPlaneFileSave([In, MarshalAs(UnmanagedType.BStr)] string CFileName, [In, MarshalAs(UnmanagedType.BStr)] string MFileName, [In, MarshalAs(UnmanagedType.BStr)] string YFileName, [In, MarshalAs(UnmanagedType.BStr)] string KFileName, [In, ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        [DispId(23), MethodImpl(MethodImplOptions.InternalCall)]
        bool YCCBmpPlaneFileLoad([In, MarshalAs(UnmanagedType.BStr)] string YFileName, [In, MarshalAs(UnmanagedType.BStr)] string CrFileName, [In, MarshalAs(UnmanagedType.BStr)] string CbFileName);
        [DispId(24), MethodImpl(MethodImplOptions.InternalCall)]
        bool YCCBmpPlaneFileSave([In, MarshalAs(UnmanagedType.BStr)] string YFileName, [In, MarshalAs(UnmanagedType.BStr)] string CrFileName, [In, MarshalAs(UnmanagedType.BStr)] string CbFileName, [In, ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        /// <summary>
        /// UnmanagedType.Struct on the return marshals the object as a VARIANT, so callers receive
        /// whatever managed type the VARIANT converts to. MethodCodeType.Runtime marks the body as
        /// supplied by the runtime.
        /// </summary>
        [DispId(25), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        [return: MarshalAs(UnmanagedType.Struct)]
        object SaveToStream();
        /// <summary>
        /// The only void member. It receives its data as a VARIANT built from the managed object,
        /// so no success flag comes back from this call.
        /// </summary>
        [DispId(0x1a), MethodImpl(MethodImplOptions.InternalCall, MethodCodeType = MethodCodeType.Runtime)]
        void LoadFromStream([In, MarshalAs(UnmanagedType.Struct)] object Data);
        /// <summary>
        /// The HTTPS pair keeps the HTTP parameter list unchanged, with the same argument order and
        /// types, and differs only in its DispIds.
        /// </summary>
        [DispId(0x1b), MethodImpl(MethodImplOptions.InternalCall)]
        bool HTTPSGetFile(
            [In, MarshalAs(UnmanagedType.BStr)] string ServerName, 
            [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, 
            short PortNo, 
            [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, 
            [In, MarshalAs(UnmanagedType.BStr)] string UserName, 
            [In, MarshalAs(UnmanagedType.BStr)] string Password, 
            int TransPercent);
        [DispId(0x1c), MethodImpl(MethodImplOptions.InternalCall)]
        bool HTTPSPutFile(
            [In, MarshalAs(UnmanagedType.BStr)] string ServerName, 
            [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, 
            short PortNo, 
            [In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, 
            [In, MarshalAs(UnmanagedType.BStr)] string UserName, 
            [In, MarshalAs(UnmanagedType.BStr)] string Password, 
            int TransPercent);
        /// <summary>
        /// Takes the server, proxy, port, passive flag and credentials that the later FTP Ex
        /// methods do not take.
        /// </summary>
        [DispId(0x1d), MethodImpl(MethodImplOptions.InternalCall)]
        bool FTPConnect(
            [In, MarshalAs(UnmanagedType.BStr)] string ServerName, 
            [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, 
            short PortNo, 
            bool PassiveMode, 
            [In, MarshalAs(UnmanagedType.BStr)] string UserName, 
            [In, MarshalAs(UnmanagedType.BStr)] string Password);
        /// <summary>
        /// Has no parameters, so it cannot say which connection to close.
        /// </summary>
        [DispId(30), MethodImpl(MethodImplOptions.InternalCall)]
        bool FTPDisconnect();
        /// <summary>
        /// The FTP Ex methods carry only remote paths and, for get and put, TransPercent.
        /// FTPRenameFileEx takes old and new names.
        /// </summary>
        [DispId(0x1f), MethodImpl(MethodImplOptions.InternalCall)]
        bool FTPGetFileEx([In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, int TransPercent);
        [DispId(0x20), MethodImpl(MethodImplOptions.InternalCall)]
        bool FTPPutFileEx([In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, int TransPercent);
        [DispId(0x21), MethodImpl(MethodImplOptions.InternalCall)]
        bool FTPDeleteFileEx([In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath);
        [DispId(0x22), MethodImpl(MethodImplOptions.InternalCall)]
        bool FTPRenameFileEx([In, MarshalAs(UnmanagedType.BStr)] string RemoteOldFilePath, [In, MarshalAs(UnmanagedType.BStr)] string RemoteNewFile);
        /// <summary>
        /// Uses an HTTPS flag where FTPConnect has PassiveMode. Apart from that one parameter, the
        /// argument order and types match FTPConnect.
        /// </summary>
        [DispId(0x23), MethodImpl(MethodImplOptions.InternalCall)]
        bool HTTPConnect(
            [In, MarshalAs(UnmanagedType.BStr)] string ServerName, 
            [In, MarshalAs(UnmanagedType.BStr)] string ProxyName, 
            short PortNo, 
            bool HTTPS, 
            [In, MarshalAs(UnmanagedType.BStr)] string UserName, 
            [In, MarshalAs(UnmanagedType.BStr)] string Password);
        [DispId(0x24), MethodImpl(MethodImplOptions.InternalCall)]
        bool HTTPDisconnect();
        /// <summary>
        /// Like the FTP Ex methods, these two take only the remote path and TransPercent.
        /// </summary>
        [DispId(0x25), MethodImpl(MethodImplOptions.InternalCall)]
        bool HTTPGetFileEx([In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, int TransPercent);
        [DispId(0x26), MethodImpl(MethodImplOptions.InternalCall)]
        bool HTTPPutFileEx([In, MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, int TransPercent);
    }
}
