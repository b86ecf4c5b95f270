// Stand-in declarations for the COM interop of the Threed ribbon control's type library (not to be had here): the
// interfaces SSRibbonClass implements, with the members it declares (DispIds as there). The GUID of ISSRibbon is
// freshly generated for this declaration, not the vendor's. Nothing in the program uses Threed.
using System.Runtime.InteropServices;

namespace Threed
{
	[ComImport, Guid("826E1B03-7438-438D-9BA5-150ADD1F92C3"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch)]
	public interface ISSRibbon
	{
		[DispId(-512)] void let_Font([In, MarshalAs(UnmanagedType.Interface)] stdole.StdFont pFont);
		[DispId(-522)] void let_MouseIcon([In, MarshalAs(UnmanagedType.Interface)] stdole.StdPicture pVal);
		[DispId(-523)] void let_Picture([In, MarshalAs(UnmanagedType.Interface)] stdole.StdPicture pVal);
		[DispId(-550)] void Refresh();
		[DispId(30)] void PlaySoundFile([In, MarshalAs(UnmanagedType.Struct)] object SoundFile);
		[DispId(-552)] void AboutBox();
		[DispId(1552)] void OLEDrag();
		[DispId(28)] void let_PictureDisabled([In, MarshalAs(UnmanagedType.Interface)] stdole.StdPicture pVal);
		[DispId(27)] void let_PictureDn([In, MarshalAs(UnmanagedType.Interface)] stdole.StdPicture pVal);
		[DispId(29)] void let_PictureUp([In, MarshalAs(UnmanagedType.Interface)] stdole.StdPicture pVal);
		[DispId(57)] void let_PictureDnDisabled([In, MarshalAs(UnmanagedType.Interface)] stdole.StdPicture pVal);
	}

	/// <summary>The event interface of the coclass (source DSSRibbonEvents); it declares no events, as SSRibbonClass declares none.</summary>
	[ComVisible(false)]
	public interface DSSRibbonEvents_Event { }

	[ComImport, Guid("826E1B03-7438-438D-9BA5-150ADD1F92C3"), CoClass(typeof(SSRibbonClass))]
	public interface SSRibbon : ISSRibbon, DSSRibbonEvents_Event { }
}
