/*
 * Declares managed bindings for a COM image library: a coclass wrapper whose methods are all
 * extern stubs that the runtime forwards to the registered COM object, plus enums of numeric
 * constants. A caller creates File0Class, which makes the runtime activate the COM class by its
 * GUID. It then calls methods that return a success flag, take an image as a LONG_PTR handle, or
 * move files over FTP, HTTP or HTTPS. The class declares no fields, so any state kept between
 * calls lives in the COM object, not in managed code.
 */
namespace ImageKit9Lib
{
    using System;
    using System.Runtime.InteropServices;
    using System.Security;
    
    
    /// <summary>
    /// The Guid identifies this enum in the type library. When such a value crosses to COM only its
    /// integer goes across, so renumbering a member changes what the library receives.
    /// </summary>
    [Guid("A97DDB0B-536B-4CB6-A6C3-BADD929BC3DE")]
    public enum EraserSizeConstants
    {
        
        /// <summary>
        /// Members run from 0 to 4, so a default or uninitialized value of this enum is
        /// ikEraserSize1.
        /// </summary>
        ikEraserSize1 = 0,
        
        ikEraserSize2 = 1,
        
        ikEraserSize3 = 2,
        
        ikEraserSize4 = 3,
        
        ikEraserSize5 = 4,
    }
    
    /// <summary>
    /// ComImport with this GUID makes new File0Class() activate the registered COM class with that
    /// CLSID instead of running a managed constructor. Creation throws a COMException when no such
    /// class is registered. ClassInterfaceType.None means no class interface is generated, so calls
    /// reach the COM side through the interfaces listed on the class.
    /// </summary>
    [ComImport()]
    [Guid("05CF3EFF-A99C-4403-B89E-682F719E674A")]
    [ClassInterface(ClassInterfaceType.None)]
    public class File0Class : IFile0, File0
    {
        
        /// <summary>
        /// Each method below follows this pattern. InternalCall with extern means there is no
        /// managed body, and the runtime routes the call to the COM object. DispId fixes the number
        /// a late-bound IDispatch caller uses; here they run from 3 to 38 with no gaps, so changing
        /// one makes late-bound calls reach a different COM member. A bool result is marshaled as a
        /// COM boolean, and a false result is returned, not thrown.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(3)]
        public virtual extern bool OpenFileDialog();

        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(4)]
        public virtual extern bool SaveFileDialog();
        
        /// <summary>
        /// LoadFile takes only a LoadFileConstants selector and no path, so whatever file it reads
        /// is not named by this call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(5)]
        public virtual extern bool LoadFile([In()] LoadFileConstants Val);
        
        /// <summary>
        /// ComAliasName keeps the COM type name LONG_PTR in metadata for tools that read it, while
        /// the managed argument is a long passed by value.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(6)]
        public virtual extern bool SaveFile([In()] SaveFileConstants Val, [ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        
        /// <summary>
        /// The one-shot FTP methods take server, proxy, port, passive flag, remote path and
        /// credentials on every call, each string marshaled as a BSTR. PortNo is a short, so a port
        /// above 32767 must be cast. For example, port 40000 is passed as (short)40000, which is
        /// -25536 with the same 16 bits.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(7)]
        public virtual extern bool FTPGetFile([In()] [MarshalAs(UnmanagedType.BStr)] string ServerName, [MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, bool PassiveMode, [MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [MarshalAs(UnmanagedType.BStr)] string UserName, [MarshalAs(UnmanagedType.BStr)] string Password, int TransPercent);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(8)]
        public virtual extern bool FTPPutFile([In()] [MarshalAs(UnmanagedType.BStr)] string ServerName, [MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, bool PassiveMode, [MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [MarshalAs(UnmanagedType.BStr)] string UserName, [MarshalAs(UnmanagedType.BStr)] string Password, int TransPercent);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(9)]
        public virtual extern bool FTPDeleteFile([In()] [MarshalAs(UnmanagedType.BStr)] string ServerName, [MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, bool PassiveMode, [MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [MarshalAs(UnmanagedType.BStr)] string UserName, [MarshalAs(UnmanagedType.BStr)] string Password);
        
        /// <summary>
        /// Rename takes both the old remote path and the new name, next to the same connection
        /// arguments the other FTP methods take.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(10)]
        public virtual extern bool FTPRenameFile([In()] [MarshalAs(UnmanagedType.BStr)] string ServerName, [MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, bool PassiveMode, [MarshalAs(UnmanagedType.BStr)] string RemoteOldFilePath, [MarshalAs(UnmanagedType.BStr)] string RemoteNewFile, [MarshalAs(UnmanagedType.BStr)] string UserName, [MarshalAs(UnmanagedType.BStr)] string Password);
        
        /// <summary>
        /// The HTTP methods take the same arguments as their FTP counterparts, minus PassiveMode.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(11)]
        public virtual extern bool HTTPGetFile([In()] [MarshalAs(UnmanagedType.BStr)] string ServerName, [MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, [MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [MarshalAs(UnmanagedType.BStr)] string UserName, [MarshalAs(UnmanagedType.BStr)] string Password, int TransPercent);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(12)]
        public virtual extern bool HTTPPutFile([In()] [MarshalAs(UnmanagedType.BStr)] string ServerName, [MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, [MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [MarshalAs(UnmanagedType.BStr)] string UserName, [MarshalAs(UnmanagedType.BStr)] string Password, int TransPercent);
        
        /// <summary>
        /// GetImageFileType and GetImageFileTypeMem take no arguments and return only a success
        /// flag, so any type they detect is not handed back through the call itself.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(13)]
        public virtual extern bool GetImageFileType();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(14)]
        public virtual extern bool GetImageFileTypeMem();
        
        /// <summary>
        /// LoadFileMem and SaveFileMem mirror LoadFile and SaveFile argument for argument, with the
        /// same selector enums and image handle.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(15)]
        public virtual extern bool LoadFileMem([In()] LoadFileConstants Val);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(16)]
        public virtual extern bool SaveFileMem([In()] SaveFileConstants Val, [ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(17)]
        public virtual extern bool FileLoadAsRawData();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(18)]
        public virtual extern bool FileSaveAsRawData();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(19)]
        public virtual extern bool RGBBmpPlaneFileLoad([In()] [MarshalAs(UnmanagedType.BStr)] string RedFileName, [MarshalAs(UnmanagedType.BStr)] string GreenFileName, [MarshalAs(UnmanagedType.BStr)] string BlueFileName);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(20)]
        public virtual extern bool RGBBmpPlaneFileSave([In()] [MarshalAs(UnmanagedType.BStr)] string RedFileName, [MarshalAs(UnmanagedType.BStr)] string GreenFileName, [MarshalAs(UnmanagedType.BStr)] string BlueFileName, [ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        
        /// <summary>
        /// The CMYK methods take four plane paths where RGB and YCC take three. Argument order
        /// matters, and the YCC methods list Y, then Cr, then Cb.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(21)]
        public virtual extern bool CMYKBmpPlaneFileLoad([In()] [MarshalAs(UnmanagedType.BStr)] string CFileName, [MarshalAs(UnmanagedType.BStr)] string MFileName, [MarshalAs(UnmanagedType.BStr)] string YFileName, [MarshalAs(UnmanagedType.BStr)] string KFileName);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(22)]
        public virtual extern bool CMYKBmpPlaneFileSave([In()] [MarshalAs(UnmanagedType.BStr)] string CFileName, [MarshalAs(UnmanagedType.BStr)] string MFileName, [MarshalAs(UnmanagedType.BStr)] string YFileName, [MarshalAs(UnmanagedType.BStr)] string KFileName, [ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(23)]
        public virtual extern bool YCCBmpPlaneFileLoad([In()] [MarshalAs(UnmanagedType.BStr)] string YFileName, [MarshalAs(UnmanagedType.BStr)] string CrFileName, [MarshalAs(UnmanagedType.BStr)] string CbFileName);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(24)]
        public virtual extern bool YCCBmpPlaneFileSave([In()] [MarshalAs(UnmanagedType.BStr)] string YFileName, [MarshalAs(UnmanagedType.BStr)] string CrFileName, [MarshalAs(UnmanagedType.BStr)] string CbFileName, [ComAliasName("ImageKit9Lib.LONG_PTR")] long ImageHandle);
        
        /// <summary>
        /// UnmanagedType.Struct on an object means a VARIANT. The result comes back as a VARIANT
        /// converted to a managed object, whose runtime type depends on what the COM side stored in
        /// it.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [return: MarshalAs(UnmanagedType.Struct)]
        [DispId(25)]
        public virtual extern object SaveToStream();
        
        /// <summary>
        /// LoadFromStream takes an object marshaled as a VARIANT, the same type SaveToStream
        /// returns. A managed value is converted to a VARIANT on the way in, so it must be a type
        /// the interop layer can wrap.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(26)]
        public virtual extern void LoadFromStream([In()] [MarshalAs(UnmanagedType.Struct)] object Data);
        
        /// <summary>
        /// The HTTPS methods share the exact parameter list of HTTPGetFile and HTTPPutFile.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(27)]
        public virtual extern bool HTTPSGetFile([In()] [MarshalAs(UnmanagedType.BStr)] string ServerName, [MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, [MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [MarshalAs(UnmanagedType.BStr)] string UserName, [MarshalAs(UnmanagedType.BStr)] string Password, int TransPercent);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(28)]
        public virtual extern bool HTTPSPutFile([In()] [MarshalAs(UnmanagedType.BStr)] string ServerName, [MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, [MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, [MarshalAs(UnmanagedType.BStr)] string UserName, [MarshalAs(UnmanagedType.BStr)] string Password, int TransPercent);
        
        /// <summary>
        /// FTPConnect takes server, proxy, port, passive flag and credentials but no remote path,
        /// and FTPDisconnect takes nothing. The Ex methods that follow take only paths and
        /// TransPercent, so the server they act on is not passed to them on each call.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(29)]
        public virtual extern bool FTPConnect([In()] [MarshalAs(UnmanagedType.BStr)] string ServerName, [MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, bool PassiveMode, [MarshalAs(UnmanagedType.BStr)] string UserName, [MarshalAs(UnmanagedType.BStr)] string Password);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(30)]
        public virtual extern bool FTPDisconnect();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(31)]
        public virtual extern bool FTPGetFileEx([In()] [MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, int TransPercent);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(32)]
        public virtual extern bool FTPPutFileEx([In()] [MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, int TransPercent);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(33)]
        public virtual extern bool FTPDeleteFileEx([In()] [MarshalAs(UnmanagedType.BStr)] string RemoteFilePath);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(34)]
        public virtual extern bool FTPRenameFileEx([In()] [MarshalAs(UnmanagedType.BStr)] string RemoteOldFilePath, [MarshalAs(UnmanagedType.BStr)] string RemoteNewFile);
        
        /// <summary>
        /// HTTPConnect selects between HTTP and HTTPS through its bool HTTPS argument, where the
        /// one-shot methods use separate HTTP and HTTPS members.
        /// </summary>
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(35)]
        public virtual extern bool HTTPConnect([In()] [MarshalAs(UnmanagedType.BStr)] string ServerName, [MarshalAs(UnmanagedType.BStr)] string ProxyName, short PortNo, bool HTTPS, [MarshalAs(UnmanagedType.BStr)] string UserName, [MarshalAs(UnmanagedType.BStr)] string Password);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(36)]
        public virtual extern bool HTTPDisconnect();
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(37)]
        public virtual extern bool HTTPGetFileEx([In()] [MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, int TransPercent);
        
        [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.InternalCall)]
        [DispId(38)]
        public virtual extern bool HTTPPutFileEx([In()] [MarshalAs(UnmanagedType.BStr)] string RemoteFilePath, int TransPercent);
    }
    
    /// <summary>
    /// Members start at 1, so zero, the value a default or uninitialized FileTypeConstants holds,
    /// matches no member. Casting an int outside 1 to 29 to this enum gives an unnamed value rather
    /// than an error.
    /// </summary>
    [Guid("7E5E1690-6714-425B-8938-0FF7470EF8AA")]
    public enum FileTypeConstants
    {
        
        ikFileTypeBMP = 1,
        
        ikFileTypeBMPRLE4 = 2,
        
        ikFileTypeBMPRLE8 = 3,
        
        ikFileTypeJPEG = 4,
        
        ikFileTypeJPEGProgress = 5,
        
        ikFileTypeGIF87 = 6,
        
        ikFileTypeGIF89 = 7,
        
        ikFileTypeTIFFNoncompressed = 8,
        
        ikFileTypeTIFFCcittrle = 9,
        
        ikFileTypeTIFFGroup3_1D = 10,
        
        ikFileTypeTIFFGroup3_2D = 11,
        
        ikFileTypeTIFFGroup4 = 12,
        
        ikFileTypeTIFFPackbits = 13,
        
        ikFileTypeTIFFLZW = 14,
        
        ikFileTypePNG = 15,
        
        ikFileTypeFPXNoncompressed = 16,
        
        ikFileTypeFPXSingleColor = 17,
        
        ikFileTypeFPXJpeg = 18,
        
        ikFileTypePCX = 19,
        
        ikFileTypeWMF = 20,
        
        ikFileTypeEMF = 21,
        
        ikFileTypeDXF = 22,
        
        ikFileTypeEXIF = 23,
        
        ikFileTypeSVG = 24,
        
        ikFileTypeJPEG2000 = 25,
        
        ikFileTypeJPEG2000Stream = 26,
        
        ikFileTypeSXFP21 = 27,
        
        ikFileTypeSXFSFC = 28,
        
        ikFileTypeTIFFJPEG = 29,
    }
    
    /// <summary>
    /// The three members run from 0 to 2, so a default or uninitialized value of this enum is
    /// ikFramePattern.
    /// </summary>
    [Guid("02F9D25A-94B6-45A3-BCE4-A9200E8574AD")]
    public enum FillPatternConstants
    {
        
        ikFramePattern = 0,
        
        ikFillPattern = 1,
        
        ikFillFramePattern = 2,
    }
}
