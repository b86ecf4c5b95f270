// Stand-in for the GridEX 2000 ActiveX wrapper (AxGridEX20, made by aximp from the control, not to be had here): the
// event argument classes, the event delegates, and AxGridEX's events with the RaiseOn* methods that
// AxGridEXEventMulticaster calls; signatures follow the multicaster. AxGEXPreview, which nothing uses, likewise.
using System;

namespace AxGridEX20
{
	/// <summary>
	/// Event data here does not derive from EventArgs. Each class keeps its values in public
	/// mutable fields, which its constructor copies from its parameters in the order the grid's
	/// sink method declares them. One instance goes to every handler of an event in turn, so a
	/// field that one handler overwrites is what later handlers and the raising code read. lastRow
	/// is an int and lastCol a short, matching RowColChange(int, short).
	/// </summary>
	public class __GridEX_RowColChangeEvent { public int lastRow; public short lastCol; public __GridEX_RowColChangeEvent(int lastRow, short lastCol) { this.lastRow = lastRow; this.lastCol = lastCol; } }
	/// <summary>
	/// Each delegate takes the raising object first and the data object second, the shape of
	/// EventHandler. Events that carry no data use EventHandler itself further down.
	/// </summary>
	public delegate void __GridEX_RowColChangeEventHandler(object sender, __GridEX_RowColChangeEvent e);
	/// <summary>
	/// cancel is the JSRetBoolean the grid passed, stored as it came. Every delegate here returns
	/// void, so a handler's answer can travel back only through such an object. newColWidth is an
	/// int and colIndex a short, as in the sink's ColResize.
	/// </summary>
	public class __GridEX_ColResizeEvent { public short colIndex; public int newColWidth; public GridEX20.JSRetBoolean cancel; public __GridEX_ColResizeEvent(short colIndex, int newColWidth, GridEX20.JSRetBoolean cancel) { this.colIndex = colIndex; this.newColWidth = newColWidth; this.cancel = cancel; } }
	public delegate void __GridEX_ColResizeEventHandler(object sender, __GridEX_ColResizeEvent e);
	/// <summary>
	/// Only the new height and cancel are carried; no row index is, since the sink's RowResize
	/// passes none.
	/// </summary>
	public class __GridEX_RowResizeEvent { public int newRowHeight; public GridEX20.JSRetBoolean cancel; public __GridEX_RowResizeEvent(int newRowHeight, GridEX20.JSRetBoolean cancel) { this.newRowHeight = newRowHeight; this.cancel = cancel; } }
	public delegate void __GridEX_RowResizeEventHandler(object sender, __GridEX_RowResizeEvent e);
	/// <summary>
	/// Same two-field layout as RowResize, with an int card width in place of the row height.
	/// </summary>
	public class __GridEX_CardResizeEvent { public int newCardWidth; public GridEX20.JSRetBoolean cancel; public __GridEX_CardResizeEvent(int newCardWidth, GridEX20.JSRetBoolean cancel) { this.newCardWidth = newCardWidth; this.cancel = cancel; } }
	public delegate void __GridEX_CardResizeEventHandler(object sender, __GridEX_CardResizeEvent e);
	/// <summary>
	/// The column is identified only by its short index; a handler that needs the column object
	/// must look it up itself, for instance through AxGridEX.Columns.
	/// </summary>
	public class __GridEX_DropListEvent { public short colIndex; public __GridEX_DropListEvent(short colIndex) { this.colIndex = colIndex; } }
	public delegate void __GridEX_DropListEventHandler(object sender, __GridEX_DropListEvent e);
	/// <summary>
	/// value is typed object, so a value-type entry reaches handlers boxed and must be cast or
	/// unboxed to its actual type. A null passes through unchecked, as no field in these classes is
	/// checked for null.
	/// </summary>
	public class __GridEX_ListSelectedEvent { public short colIndex; public int valueListIndex; public object value; public __GridEX_ListSelectedEvent(short colIndex, int valueListIndex, object value) { this.colIndex = colIndex; this.valueListIndex = valueListIndex; this.value = value; } }
	public delegate void __GridEX_ListSelectedEventHandler(object sender, __GridEX_ListSelectedEvent e);
	/// <summary>
	/// rowIndex (int) and bookmark (object) are stored side by side, with no check that they agree;
	/// values is kept as passed.
	/// </summary>
	public class __GridEX_UnboundReadDataEvent { public int rowIndex; public object bookmark; public GridEX20.JSRowData values; public __GridEX_UnboundReadDataEvent(int rowIndex, object bookmark, GridEX20.JSRowData values) { this.rowIndex = rowIndex; this.bookmark = bookmark; this.values = values; } }
	public delegate void __GridEX_UnboundReadDataEventHandler(object sender, __GridEX_UnboundReadDataEvent e);
	/// <summary>
	/// button and shift stay the raw short codes of the sink. Nothing maps them to MouseButtons or
	/// Keys, so handlers compare them against the grid's own values.
	/// </summary>
	public class __GridEX_RowDragEvent { public short button; public short shift; public __GridEX_RowDragEvent(short button, short shift) { this.button = button; this.shift = shift; } }
	public delegate void __GridEX_RowDragEventHandler(object sender, __GridEX_RowDragEvent e);
	/// <summary>
	/// The colours arrive as uint, not System.Drawing.Color, and editFont is an OLE stdole.StdFont
	/// rather than a System.Drawing.Font; any conversion is left to the handler.
	/// </summary>
	public class __GridEX_InitCustomEditEvent { public short colIndex; public uint editBackColor; public uint editForeColor; public stdole.StdFont editFont; public __GridEX_InitCustomEditEvent(short colIndex, uint editBackColor, uint editForeColor, stdole.StdFont editFont) { this.colIndex = colIndex; this.editBackColor = editBackColor; this.editForeColor = editForeColor; this.editFont = editFont; } }
	public delegate void __GridEX_InitCustomEditEventHandler(object sender, __GridEX_InitCustomEditEvent e);
	/// <summary>
	/// The four floats are the editor's left, top, width and height exactly as the sink passed
	/// them, with no rounding or unit conversion; editVisible is a copy of the bool.
	/// </summary>
	public class __GridEX_ShowCustomEditEvent { public short colIndex; public float editLeft; public float editTop; public float editWidth; public float editHeight; public bool editVisible; public __GridEX_ShowCustomEditEvent(short colIndex, float editLeft, float editTop, float editWidth, float editHeight, bool editVisible) { this.colIndex = colIndex; this.editLeft = editLeft; this.editTop = editTop; this.editWidth = editWidth; this.editHeight = editHeight; this.editVisible = editVisible; } }
	public delegate void __GridEX_ShowCustomEditEventHandler(object sender, __GridEX_ShowCustomEditEvent e);
	/// <summary>
	/// Carries only the column index, like DropList and ColButtonClick.
	/// </summary>
	public class __GridEX_EndCustomEditEvent { public short colIndex; public __GridEX_EndCustomEditEvent(short colIndex) { this.colIndex = colIndex; } }
	public delegate void __GridEX_EndCustomEditEventHandler(object sender, __GridEX_EndCustomEditEvent e);
	/// <summary>
	/// The sink's OLECompleteDrag takes effect by ref, but here it is a plain field holding a copy.
	/// Assigning e.effect changes this object only, and reaches the grid only if the code that
	/// raised the event reads the field back after the handlers return. The same holds for every
	/// field of the OLE, key and mouse event classes below.
	/// </summary>
	public class __GridEX_OLECompleteDragEvent { public int effect; public __GridEX_OLECompleteDragEvent(int effect) { this.effect = effect; } }
	public delegate void __GridEX_OLECompleteDragEventHandler(object sender, __GridEX_OLECompleteDragEvent e);
	/// <summary>
	/// All six values are copies of the sink's ref parameters and follow the read-back rule of
	/// OLECompleteDrag; data keeps the JSDataObject as it came, and x and y stay floats.
	/// </summary>
	public class __GridEX_OLEDragDropEvent { public GridEX20.JSDataObject data; public int effect; public short button; public short shift; public float x; public float y; public __GridEX_OLEDragDropEvent(GridEX20.JSDataObject data, int effect, short button, short shift, float x, float y) { this.data = data; this.effect = effect; this.button = button; this.shift = shift; this.x = x; this.y = y; } }
	public delegate void __GridEX_OLEDragDropEventHandler(object sender, __GridEX_OLEDragDropEvent e);
	/// <summary>
	/// Has the same fields as OLEDragDrop plus state, a short; all are again copies of ref
	/// parameters.
	/// </summary>
	public class __GridEX_OLEDragOverEvent { public GridEX20.JSDataObject data; public int effect; public short button; public short shift; public float x; public float y; public short state; public __GridEX_OLEDragOverEvent(GridEX20.JSDataObject data, int effect, short button, short shift, float x, float y, short state) { this.data = data; this.effect = effect; this.button = button; this.shift = shift; this.x = x; this.y = y; this.state = state; } }
	public delegate void __GridEX_OLEDragOverEventHandler(object sender, __GridEX_OLEDragOverEvent e);
	/// <summary>
	/// effect and defaultCursors are copies of the sink's two ref parameters; a handler that sets
	/// defaultCursors changes only this field.
	/// </summary>
	public class __GridEX_OLEGiveFeedbackEvent { public int effect; public bool defaultCursors; public __GridEX_OLEGiveFeedbackEvent(int effect, bool defaultCursors) { this.effect = effect; this.defaultCursors = defaultCursors; } }
	public delegate void __GridEX_OLEGiveFeedbackEventHandler(object sender, __GridEX_OLEGiveFeedbackEvent e);
	/// <summary>
	/// dataFormat is a short copy; data holds the JSDataObject as passed.
	/// </summary>
	public class __GridEX_OLESetDataEvent { public GridEX20.JSDataObject data; public short dataFormat; public __GridEX_OLESetDataEvent(GridEX20.JSDataObject data, short dataFormat) { this.data = data; this.dataFormat = dataFormat; } }
	public delegate void __GridEX_OLESetDataEventHandler(object sender, __GridEX_OLESetDataEvent e);
	/// <summary>
	/// allowedEffects is an int copy of a ref parameter, like effect in the other OLE classes.
	/// </summary>
	public class __GridEX_OLEStartDragEvent { public GridEX20.JSDataObject data; public int allowedEffects; public __GridEX_OLEStartDragEvent(GridEX20.JSDataObject data, int allowedEffects) { this.data = data; this.allowedEffects = allowedEffects; } }
	public delegate void __GridEX_OLEStartDragEventHandler(object sender, __GridEX_OLEStartDragEvent e);
	/// <summary>
	/// The EX form names the row by int index and object bookmark, besides cancel;
	/// __GridEX_BeforeDeleteEvent further down carries cancel alone. The two classes mirror the
	/// sink's two methods, BeforeDeleteEX and BeforeDelete.
	/// </summary>
	public class __GridEX_BeforeDeleteEXEvent { public int rowIndex; public object bookmark; public GridEX20.JSRetBoolean cancel; public __GridEX_BeforeDeleteEXEvent(int rowIndex, object bookmark, GridEX20.JSRetBoolean cancel) { this.rowIndex = rowIndex; this.bookmark = bookmark; this.cancel = cancel; } }
	public delegate void __GridEX_BeforeDeleteEXEventHandler(object sender, __GridEX_BeforeDeleteEXEvent e);
	public class __GridEX_ColButtonClickEvent { public short colIndex; public __GridEX_ColButtonClickEvent(short colIndex) { this.colIndex = colIndex; } }
	public delegate void __GridEX_ColButtonClickEventHandler(object sender, __GridEX_ColButtonClickEvent e);
	/// <summary>
	/// The sink's RowFormat takes rowBuffer by ref, but here it is held in a field. A handler that
	/// assigns another object to e.rowBuffer changes only this field unless the raiser reads it
	/// back.
	/// </summary>
	public class __GridEX_RowFormatEvent { public GridEX20.JSRowData rowBuffer; public __GridEX_RowFormatEvent(GridEX20.JSRowData rowBuffer) { this.rowBuffer = rowBuffer; } }
	public delegate void __GridEX_RowFormatEventHandler(object sender, __GridEX_RowFormatEvent e);
	/// <summary>
	/// nPages is an int page count, carried alongside cancel.
	/// </summary>
	public class __GridEX_BeforePrintingEvent { public int nPages; public GridEX20.JSRetBoolean cancel; public __GridEX_BeforePrintingEvent(int nPages, GridEX20.JSRetBoolean cancel) { this.nPages = nPages; this.cancel = cancel; } }
	public delegate void __GridEX_BeforePrintingEventHandler(object sender, __GridEX_BeforePrintingEvent e);
	/// <summary>
	/// This class has no cancel field, so handlers of BeforePrintPage have no answer object; both
	/// numbers are plain int copies.
	/// </summary>
	public class __GridEX_BeforePrintPageEvent { public int pageNumber; public int nPages; public __GridEX_BeforePrintPageEvent(int pageNumber, int nPages) { this.pageNumber = pageNumber; this.nPages = nPages; } }
	public delegate void __GridEX_BeforePrintPageEventHandler(object sender, __GridEX_BeforePrintPageEvent e);
	/// <summary>
	/// printProgress is a float as passed, with no range enforced here; cancel follows the pattern
	/// of the other cancellable events.
	/// </summary>
	public class __GridEX_PrintingProgressEvent { public float printProgress; public GridEX20.JSRetBoolean cancel; public __GridEX_PrintingProgressEvent(float printProgress, GridEX20.JSRetBoolean cancel) { this.printProgress = printProgress; this.cancel = cancel; } }
	public delegate void __GridEX_PrintingProgressEventHandler(object sender, __GridEX_PrintingProgressEvent e);
	/// <summary>
	/// newData is the string as passed and may be null or empty, since nothing here checks it; the
	/// answer object is named cancelUpdate instead of cancel.
	/// </summary>
	public class __GridEX_NotInListEvent { public short colIndex; public string newData; public GridEX20.JSRetBoolean cancelUpdate; public __GridEX_NotInListEvent(short colIndex, string newData, GridEX20.JSRetBoolean cancelUpdate) { this.colIndex = colIndex; this.newData = newData; this.cancelUpdate = cancelUpdate; } }
	public delegate void __GridEX_NotInListEventHandler(object sender, __GridEX_NotInListEvent e);
	/// <summary>
	/// Pairs with AfterColEdit below, which carries the column index but nothing to cancel with.
	/// </summary>
	public class __GridEX_BeforeColEditEvent { public short colIndex; public GridEX20.JSRetBoolean cancel; public __GridEX_BeforeColEditEvent(short colIndex, GridEX20.JSRetBoolean cancel) { this.colIndex = colIndex; this.cancel = cancel; } }
	public delegate void __GridEX_BeforeColEditEventHandler(object sender, __GridEX_BeforeColEditEvent e);
	public class __GridEX_AfterColEditEvent { public short colIndex; public __GridEX_AfterColEditEvent(short colIndex) { this.colIndex = colIndex; } }
	public delegate void __GridEX_AfterColEditEventHandler(object sender, __GridEX_AfterColEditEvent e);
	/// <summary>
	/// row is an int and colIndex a short. oldValue is a string whatever the column's data type, so
	/// a typed comparison needs a conversion by the handler.
	/// </summary>
	public class __GridEX_BeforeColUpdateEvent { public int row; public short colIndex; public string oldValue; public GridEX20.JSRetBoolean cancel; public __GridEX_BeforeColUpdateEvent(int row, short colIndex, string oldValue, GridEX20.JSRetBoolean cancel) { this.row = row; this.colIndex = colIndex; this.oldValue = oldValue; this.cancel = cancel; } }
	public delegate void __GridEX_BeforeColUpdateEventHandler(object sender, __GridEX_BeforeColUpdateEvent e);
	/// <summary>
	/// errNumber is the int error code as passed; the JSRetBoolean here is named displayMessage
	/// rather than cancel.
	/// </summary>
	public class __GridEX_ErrorEvent { public int errNumber; public GridEX20.JSRetBoolean displayMessage; public __GridEX_ErrorEvent(int errNumber, GridEX20.JSRetBoolean displayMessage) { this.errNumber = errNumber; this.displayMessage = displayMessage; } }
	public delegate void __GridEX_ErrorEventHandler(object sender, __GridEX_ErrorEvent e);
	/// <summary>
	/// BeforeUpdate names neither row nor column; only the answer object is carried.
	/// </summary>
	public class __GridEX_BeforeUpdateEvent { public GridEX20.JSRetBoolean cancel; public __GridEX_BeforeUpdateEvent(GridEX20.JSRetBoolean cancel) { this.cancel = cancel; } }
	public delegate void __GridEX_BeforeUpdateEventHandler(object sender, __GridEX_BeforeUpdateEvent e);
	public class __GridEX_AfterColUpdateEvent { public short colIndex; public __GridEX_AfterColUpdateEvent(short colIndex) { this.colIndex = colIndex; } }
	public delegate void __GridEX_AfterColUpdateEventHandler(object sender, __GridEX_AfterColUpdateEvent e);
	/// <summary>
	/// Unlike the colIndex events, header clicks carry the JSColumn object itself.
	/// </summary>
	public class __GridEX_ColumnHeaderClickEvent { public GridEX20.JSColumn column; public __GridEX_ColumnHeaderClickEvent(GridEX20.JSColumn column) { this.column = column; } }
	public delegate void __GridEX_ColumnHeaderClickEventHandler(object sender, __GridEX_ColumnHeaderClickEvent e);
	/// <summary>
	/// Group-box header clicks carry a JSGroup object in the same way.
	/// </summary>
	public class __GridEX_GroupByBoxHeaderClickEvent { public GridEX20.JSGroup group; public __GridEX_GroupByBoxHeaderClickEvent(GridEX20.JSGroup group) { this.group = group; } }
	public delegate void __GridEX_GroupByBoxHeaderClickEventHandler(object sender, __GridEX_GroupByBoxHeaderClickEvent e);
	/// <summary>
	/// newPosition is a short, and the JSColumn is the object itself rather than an index.
	/// </summary>
	public class __GridEX_BeforeColMoveEvent { public GridEX20.JSColumn column; public short newPosition; public GridEX20.JSRetBoolean cancel; public __GridEX_BeforeColMoveEvent(GridEX20.JSColumn column, short newPosition, GridEX20.JSRetBoolean cancel) { this.column = column; this.newPosition = newPosition; this.cancel = cancel; } }
	public delegate void __GridEX_BeforeColMoveEventHandler(object sender, __GridEX_BeforeColMoveEvent e);
	public class __GridEX_BeforeColumnDragEvent { public GridEX20.JSColumn column; public GridEX20.JSRetBoolean cancel; public __GridEX_BeforeColumnDragEvent(GridEX20.JSColumn column, GridEX20.JSRetBoolean cancel) { this.column = column; this.cancel = cancel; } }
	public delegate void __GridEX_BeforeColumnDragEventHandler(object sender, __GridEX_BeforeColumnDragEvent e);
	public class __GridEX_BeforeGroupDragEvent { public GridEX20.JSGroup group; public GridEX20.JSRetBoolean cancel; public __GridEX_BeforeGroupDragEvent(GridEX20.JSGroup group, GridEX20.JSRetBoolean cancel) { this.group = group; this.cancel = cancel; } }
	public delegate void __GridEX_BeforeGroupDragEventHandler(object sender, __GridEX_BeforeGroupDragEvent e);
	/// <summary>
	/// changeOperation is the jgexGroupChange value as passed and groupPosition a short; neither is
	/// validated.
	/// </summary>
	public class __GridEX_BeforeGroupChangeEvent { public GridEX20.JSGroup group; public GridEX20.jgexGroupChange changeOperation; public short groupPosition; public GridEX20.JSRetBoolean cancel; public __GridEX_BeforeGroupChangeEvent(GridEX20.JSGroup group, GridEX20.jgexGroupChange changeOperation, short groupPosition, GridEX20.JSRetBoolean cancel) { this.group = group; this.changeOperation = changeOperation; this.groupPosition = groupPosition; this.cancel = cancel; } }
	public delegate void __GridEX_BeforeGroupChangeEventHandler(object sender, __GridEX_BeforeGroupChangeEvent e);
	/// <summary>
	/// Raised through RaiseOnBeforeDelete, whose event AxGridEX declares with custom accessors
	/// rather than as a field-like event.
	/// </summary>
	public class __GridEX_BeforeDeleteEvent { public GridEX20.JSRetBoolean cancel; public __GridEX_BeforeDeleteEvent(GridEX20.JSRetBoolean cancel) { this.cancel = cancel; } }
	public delegate void __GridEX_BeforeDeleteEventHandler(object sender, __GridEX_BeforeDeleteEvent e);
	/// <summary>
	/// rowIndex, colIndex and rowBookmark locate the cell. value is the JSRetVariant the grid
	/// passed, the only way a handler's result can reach the grid, since the delegate returns void.
	/// </summary>
	public class __GridEX_FetchDataEvent { public int rowIndex; public short colIndex; public object rowBookmark; public GridEX20.JSRetVariant value; public __GridEX_FetchDataEvent(int rowIndex, short colIndex, object rowBookmark, GridEX20.JSRetVariant value) { this.rowIndex = rowIndex; this.colIndex = colIndex; this.rowBookmark = rowBookmark; this.value = value; } }
	public delegate void __GridEX_FetchDataEventHandler(object sender, __GridEX_FetchDataEvent e);
	/// <summary>
	/// Has the same locating fields as FetchData, with a JSRetInteger in place of the JSRetVariant.
	/// </summary>
	public class __GridEX_FetchIconEvent { public int rowIndex; public short colIndex; public object rowBookmark; public GridEX20.JSRetInteger iconIndex; public __GridEX_FetchIconEvent(int rowIndex, short colIndex, object rowBookmark, GridEX20.JSRetInteger iconIndex) { this.rowIndex = rowIndex; this.colIndex = colIndex; this.rowBookmark = rowBookmark; this.iconIndex = iconIndex; } }
	public delegate void __GridEX_FetchIconEventHandler(object sender, __GridEX_FetchIconEvent e);
	/// <summary>
	/// There is no answer object, so handlers of UnboundDelete have nothing to cancel with.
	/// </summary>
	public class __GridEX_UnboundDeleteEvent { public int rowIndex; public object bookmark; public __GridEX_UnboundDeleteEvent(int rowIndex, object bookmark) { this.rowIndex = rowIndex; this.bookmark = bookmark; } }
	public delegate void __GridEX_UnboundDeleteEventHandler(object sender, __GridEX_UnboundDeleteEvent e);
	/// <summary>
	/// No row index or bookmark is passed in; newRowBookmark is a JSRetVariant, and values is kept
	/// as passed.
	/// </summary>
	public class __GridEX_UnboundAddNewEvent { public GridEX20.JSRetVariant newRowBookmark; public GridEX20.JSRowData values; public __GridEX_UnboundAddNewEvent(GridEX20.JSRetVariant newRowBookmark, GridEX20.JSRowData values) { this.newRowBookmark = newRowBookmark; this.values = values; } }
	public delegate void __GridEX_UnboundAddNewEventHandler(object sender, __GridEX_UnboundAddNewEvent e);
	/// <summary>
	/// Has the same three fields as UnboundReadData, in the same order.
	/// </summary>
	public class __GridEX_UnboundUpdateEvent { public int rowIndex; public object bookmark; public GridEX20.JSRowData values; public __GridEX_UnboundUpdateEvent(int rowIndex, object bookmark, GridEX20.JSRowData values) { this.rowIndex = rowIndex; this.bookmark = bookmark; this.values = values; } }
	public delegate void __GridEX_UnboundUpdateEventHandler(object sender, __GridEX_UnboundUpdateEvent e);
	/// <summary>
	/// keyCode and shift are short copies of the sink's ref parameters and follow the read-back
	/// rule of OLECompleteDrag.
	/// </summary>
	public class __GridEX_KeyDownEvent { public short keyCode; public short shift; public __GridEX_KeyDownEvent(short keyCode, short shift) { this.keyCode = keyCode; this.shift = shift; } }
	public delegate void __GridEX_KeyDownEventHandler(object sender, __GridEX_KeyDownEvent e);
	public class __GridEX_KeyUpEvent { public short keyCode; public short shift; public __GridEX_KeyUpEvent(short keyCode, short shift) { this.keyCode = keyCode; this.shift = shift; } }
	public delegate void __GridEX_KeyUpEventHandler(object sender, __GridEX_KeyUpEvent e);
	/// <summary>
	/// button, shift, x and y are copies of the sink's ref parameters; x and y stay floats and are
	/// not turned into a Point.
	/// </summary>
	public class __GridEX_MouseDownEvent { public short button; public short shift; public float x; public float y; public __GridEX_MouseDownEvent(short button, short shift, float x, float y) { this.button = button; this.shift = shift; this.x = x; this.y = y; } }
	public delegate void __GridEX_MouseDownEventHandler(object sender, __GridEX_MouseDownEvent e);
	public class __GridEX_MouseMoveEvent { public short button; public short shift; public float x; public float y; public __GridEX_MouseMoveEvent(short button, short shift, float x, float y) { this.button = button; this.shift = shift; this.x = x; this.y = y; } }
	public delegate void __GridEX_MouseMoveEventHandler(object sender, __GridEX_MouseMoveEvent e);
	public class __GridEX_MouseUpEvent { public short button; public short shift; public float x; public float y; public __GridEX_MouseUpEvent(short button, short shift, float x, float y) { this.button = button; this.shift = shift; this.x = x; this.y = y; } }
	public delegate void __GridEX_MouseUpEventHandler(object sender, __GridEX_MouseUpEvent e);
	/// <summary>
	/// keyAscii is a short copy of the sink's ref parameter, not a char; converting it is up to the
	/// handler.
	/// </summary>
	public class __GridEX_KeyPressEvent { public short keyAscii; public __GridEX_KeyPressEvent(short keyAscii) { this.keyAscii = keyAscii; } }
	public delegate void __GridEX_KeyPressEventHandler(object sender, __GridEX_KeyPressEvent e);
	/// <summary>
	/// Holds the preview's print-click data: the JSRetBoolean that the sink method calls
	/// returnValue is stored here as usePrintSetupDlg.
	/// </summary>
	public class __GEXPreview_OnPrintClickEvent { public GridEX20.JSRetBoolean usePrintSetupDlg; public __GEXPreview_OnPrintClickEvent(GridEX20.JSRetBoolean usePrintSetupDlg) { this.usePrintSetupDlg = usePrintSetupDlg; } }
	public delegate void __GEXPreview_OnPrintClickEventHandler(object sender, __GEXPreview_OnPrintClickEvent e);

	public partial class AxGridEX
	{
		/// <summary>
		/// Each event of this partial class is field-like, so C# lets only AxGridEX's own code
		/// invoke it. The internal RaiseOn methods open that to the rest of the assembly, where
		/// AxGridEXEventMulticaster calls them.
		/// </summary>
		public event EventHandler LeftColChange;
		/// <summary>
		/// Each RaiseOn method reads the event's delegate once through ?., so with no handler
		/// attached the call does nothing, and a handler detached during the call still runs this
		/// time. Handlers run synchronously in the order attached; an exception in one skips the
		/// rest and reaches the caller. sender is passed on unchanged rather than replaced by this.
		/// </summary>
		internal void RaiseOnLeftColChange(object sender, EventArgs e) { LeftColChange?.Invoke(sender, e); }
		public event __GridEX_RowColChangeEventHandler RowColChange;
		internal void RaiseOnRowColChange(object sender, __GridEX_RowColChangeEvent e) { RowColChange?.Invoke(sender, e); }
		public event __GridEX_ColResizeEventHandler ColResize;
		/// <summary>
		/// With several ColResize handlers attached, all of them see the same e and its cancel
		/// object, one after another in attachment order.
		/// </summary>
		internal void RaiseOnColResize(object sender, __GridEX_ColResizeEvent e) { ColResize?.Invoke(sender, e); }
		public event __GridEX_RowResizeEventHandler RowResize;
		internal void RaiseOnRowResize(object sender, __GridEX_RowResizeEvent e) { RowResize?.Invoke(sender, e); }
		public event __GridEX_CardResizeEventHandler CardResize;
		internal void RaiseOnCardResize(object sender, __GridEX_CardResizeEvent e) { CardResize?.Invoke(sender, e); }
		public event __GridEX_DropListEventHandler DropList;
		internal void RaiseOnDropList(object sender, __GridEX_DropListEvent e) { DropList?.Invoke(sender, e); }
		public event __GridEX_ListSelectedEventHandler ListSelected;
		internal void RaiseOnListSelected(object sender, __GridEX_ListSelectedEvent e) { ListSelected?.Invoke(sender, e); }
		public event __GridEX_UnboundReadDataEventHandler UnboundReadData;
		/// <summary>
		/// UnboundReadData handlers get the grid's values object inside e; whatever they do with it
		/// is done before this method returns to the multicaster.
		/// </summary>
		internal void RaiseOnUnboundReadData(object sender, __GridEX_UnboundReadDataEvent e) { UnboundReadData?.Invoke(sender, e); }
		public event __GridEX_RowDragEventHandler RowDrag;
		internal void RaiseOnRowDrag(object sender, __GridEX_RowDragEvent e) { RowDrag?.Invoke(sender, e); }
		public event __GridEX_InitCustomEditEventHandler InitCustomEdit;
		internal void RaiseOnInitCustomEdit(object sender, __GridEX_InitCustomEditEvent e) { InitCustomEdit?.Invoke(sender, e); }
		public event __GridEX_ShowCustomEditEventHandler ShowCustomEdit;
		internal void RaiseOnShowCustomEdit(object sender, __GridEX_ShowCustomEditEvent e) { ShowCustomEdit?.Invoke(sender, e); }
		public event __GridEX_EndCustomEditEventHandler EndCustomEdit;
		internal void RaiseOnEndCustomEdit(object sender, __GridEX_EndCustomEditEvent e) { EndCustomEdit?.Invoke(sender, e); }
		public event __GridEX_OLECompleteDragEventHandler OLECompleteDrag;
		/// <summary>
		/// After the OLECompleteDrag handlers return, e.effect holds whatever the last of them left
		/// there; this method itself copies nothing back.
		/// </summary>
		internal void RaiseOnOLECompleteDrag(object sender, __GridEX_OLECompleteDragEvent e) { OLECompleteDrag?.Invoke(sender, e); }
		public event __GridEX_OLEDragDropEventHandler OLEDragDrop;
		internal void RaiseOnOLEDragDrop(object sender, __GridEX_OLEDragDropEvent e) { OLEDragDrop?.Invoke(sender, e); }
		public event __GridEX_OLEDragOverEventHandler OLEDragOver;
		internal void RaiseOnOLEDragOver(object sender, __GridEX_OLEDragOverEvent e) { OLEDragOver?.Invoke(sender, e); }
		public event __GridEX_OLEGiveFeedbackEventHandler OLEGiveFeedback;
		internal void RaiseOnOLEGiveFeedback(object sender, __GridEX_OLEGiveFeedbackEvent e) { OLEGiveFeedback?.Invoke(sender, e); }
		public event __GridEX_OLESetDataEventHandler OLESetData;
		internal void RaiseOnOLESetData(object sender, __GridEX_OLESetDataEvent e) { OLESetData?.Invoke(sender, e); }
		public event __GridEX_OLEStartDragEventHandler OLEStartDrag;
		internal void RaiseOnOLEStartDrag(object sender, __GridEX_OLEStartDragEvent e) { OLEStartDrag?.Invoke(sender, e); }
		public event __GridEX_BeforeDeleteEXEventHandler BeforeDeleteEX;
		internal void RaiseOnBeforeDeleteEX(object sender, __GridEX_BeforeDeleteEXEvent e) { BeforeDeleteEX?.Invoke(sender, e); }
		public event __GridEX_ColButtonClickEventHandler ColButtonClick;
		internal void RaiseOnColButtonClick(object sender, __GridEX_ColButtonClickEvent e) { ColButtonClick?.Invoke(sender, e); }
		public event __GridEX_RowFormatEventHandler RowFormat;
		internal void RaiseOnRowFormat(object sender, __GridEX_RowFormatEvent e) { RowFormat?.Invoke(sender, e); }
		public event __GridEX_BeforePrintingEventHandler BeforePrinting;
		internal void RaiseOnBeforePrinting(object sender, __GridEX_BeforePrintingEvent e) { BeforePrinting?.Invoke(sender, e); }
		public event __GridEX_BeforePrintPageEventHandler BeforePrintPage;
		internal void RaiseOnBeforePrintPage(object sender, __GridEX_BeforePrintPageEvent e) { BeforePrintPage?.Invoke(sender, e); }
		public event __GridEX_PrintingProgressEventHandler PrintingProgress;
		internal void RaiseOnPrintingProgress(object sender, __GridEX_PrintingProgressEvent e) { PrintingProgress?.Invoke(sender, e); }
		public event __GridEX_NotInListEventHandler NotInList;
		internal void RaiseOnNotInList(object sender, __GridEX_NotInListEvent e) { NotInList?.Invoke(sender, e); }
		/// <summary>
		/// SelectionChange carries no data, so it uses EventHandler. The same goes for
		/// LeftColChange, AfterUpdate, Change, AfterColMove, AfterGroupChange, AfterDelete,
		/// ClickEvent, DblClick and FirstItemChange.
		/// </summary>
		public event EventHandler SelectionChange;
		internal void RaiseOnSelectionChange(object sender, EventArgs e) { SelectionChange?.Invoke(sender, e); }
		public event __GridEX_BeforeColEditEventHandler BeforeColEdit;
		internal void RaiseOnBeforeColEdit(object sender, __GridEX_BeforeColEditEvent e) { BeforeColEdit?.Invoke(sender, e); }
		public event __GridEX_AfterColEditEventHandler AfterColEdit;
		internal void RaiseOnAfterColEdit(object sender, __GridEX_AfterColEditEvent e) { AfterColEdit?.Invoke(sender, e); }
		public event __GridEX_BeforeColUpdateEventHandler BeforeColUpdate;
		internal void RaiseOnBeforeColUpdate(object sender, __GridEX_BeforeColUpdateEvent e) { BeforeColUpdate?.Invoke(sender, e); }
		public event __GridEX_ErrorEventHandler Error;
		internal void RaiseOnError(object sender, __GridEX_ErrorEvent e) { Error?.Invoke(sender, e); }
		public event __GridEX_BeforeUpdateEventHandler BeforeUpdate;
		internal void RaiseOnBeforeUpdate(object sender, __GridEX_BeforeUpdateEvent e) { BeforeUpdate?.Invoke(sender, e); }
		public event __GridEX_AfterColUpdateEventHandler AfterColUpdate;
		internal void RaiseOnAfterColUpdate(object sender, __GridEX_AfterColUpdateEvent e) { AfterColUpdate?.Invoke(sender, e); }
		public event EventHandler AfterUpdate;
		internal void RaiseOnAfterUpdate(object sender, EventArgs e) { AfterUpdate?.Invoke(sender, e); }
		public event EventHandler Change;
		internal void RaiseOnChange(object sender, EventArgs e) { Change?.Invoke(sender, e); }
		public event __GridEX_ColumnHeaderClickEventHandler ColumnHeaderClick;
		internal void RaiseOnColumnHeaderClick(object sender, __GridEX_ColumnHeaderClickEvent e) { ColumnHeaderClick?.Invoke(sender, e); }
		public event __GridEX_GroupByBoxHeaderClickEventHandler GroupByBoxHeaderClick;
		internal void RaiseOnGroupByBoxHeaderClick(object sender, __GridEX_GroupByBoxHeaderClickEvent e) { GroupByBoxHeaderClick?.Invoke(sender, e); }
		public event __GridEX_BeforeColMoveEventHandler BeforeColMove;
		internal void RaiseOnBeforeColMove(object sender, __GridEX_BeforeColMoveEvent e) { BeforeColMove?.Invoke(sender, e); }
		public event EventHandler AfterColMove;
		internal void RaiseOnAfterColMove(object sender, EventArgs e) { AfterColMove?.Invoke(sender, e); }
		public event __GridEX_BeforeColumnDragEventHandler BeforeColumnDrag;
		internal void RaiseOnBeforeColumnDrag(object sender, __GridEX_BeforeColumnDragEvent e) { BeforeColumnDrag?.Invoke(sender, e); }
		public event __GridEX_BeforeGroupDragEventHandler BeforeGroupDrag;
		internal void RaiseOnBeforeGroupDrag(object sender, __GridEX_BeforeGroupDragEvent e) { BeforeGroupDrag?.Invoke(sender, e); }
		public event EventHandler AfterGroupChange;
		internal void RaiseOnAfterGroupChange(object sender, EventArgs e) { AfterGroupChange?.Invoke(sender, e); }
		public event __GridEX_BeforeGroupChangeEventHandler BeforeGroupChange;
		internal void RaiseOnBeforeGroupChange(object sender, __GridEX_BeforeGroupChangeEvent e) { BeforeGroupChange?.Invoke(sender, e); }
		/// <summary>
		/// AfterDelete has no data; its before-counterpart is raised by the next method through a
		/// different route.
		/// </summary>
		public event EventHandler AfterDelete;
		internal void RaiseOnAfterDelete(object sender, EventArgs e) { AfterDelete?.Invoke(sender, e); }
		/// <summary>
		/// No BeforeDelete event is declared in this part. AxGridEX gives that event custom add and
		/// remove accessors, and an event with accessors cannot be invoked by name, so this method
		/// invokes the beforeDelete delegate those accessors maintain. Attaching or detaching a
		/// handler there also sets grid.AllowEdit; raising the event here leaves it alone.
		/// </summary>
		internal void RaiseOnBeforeDelete(object sender, __GridEX_BeforeDeleteEvent e) { beforeDelete?.Invoke(sender, e); }
		public event __GridEX_FetchDataEventHandler FetchData;
		internal void RaiseOnFetchData(object sender, __GridEX_FetchDataEvent e) { FetchData?.Invoke(sender, e); }
		public event __GridEX_FetchIconEventHandler FetchIcon;
		internal void RaiseOnFetchIcon(object sender, __GridEX_FetchIconEvent e) { FetchIcon?.Invoke(sender, e); }
		public event __GridEX_UnboundDeleteEventHandler UnboundDelete;
		internal void RaiseOnUnboundDelete(object sender, __GridEX_UnboundDeleteEvent e) { UnboundDelete?.Invoke(sender, e); }
		public event __GridEX_UnboundAddNewEventHandler UnboundAddNew;
		internal void RaiseOnUnboundAddNew(object sender, __GridEX_UnboundAddNewEvent e) { UnboundAddNew?.Invoke(sender, e); }
		public event __GridEX_UnboundUpdateEventHandler UnboundUpdate;
		internal void RaiseOnUnboundUpdate(object sender, __GridEX_UnboundUpdateEvent e) { UnboundUpdate?.Invoke(sender, e); }
		/// <summary>
		/// UserControl inherits Click, KeyDown, KeyUp, MouseDown, MouseMove, MouseUp and KeyPress
		/// from Control, and the Event suffix on these names keeps the grid's events from hiding
		/// them. DblClick keeps its name, since Control's counterpart is DoubleClick.
		/// </summary>
		public event EventHandler ClickEvent;
		internal void RaiseOnClickEvent(object sender, EventArgs e) { ClickEvent?.Invoke(sender, e); }
		public event EventHandler DblClick;
		internal void RaiseOnDblClick(object sender, EventArgs e) { DblClick?.Invoke(sender, e); }
		/// <summary>
		/// KeyDownEvent is independent of the inherited KeyDown: attaching a handler to one does
		/// not attach it to the other.
		/// </summary>
		public event __GridEX_KeyDownEventHandler KeyDownEvent;
		internal void RaiseOnKeyDownEvent(object sender, __GridEX_KeyDownEvent e) { KeyDownEvent?.Invoke(sender, e); }
		public event __GridEX_KeyUpEventHandler KeyUpEvent;
		internal void RaiseOnKeyUpEvent(object sender, __GridEX_KeyUpEvent e) { KeyUpEvent?.Invoke(sender, e); }
		/// <summary>
		/// The three mouse events share the same four fields but use separate classes and delegate
		/// types. A method written for one of them therefore cannot be attached to another.
		/// </summary>
		public event __GridEX_MouseDownEventHandler MouseDownEvent;
		internal void RaiseOnMouseDownEvent(object sender, __GridEX_MouseDownEvent e) { MouseDownEvent?.Invoke(sender, e); }
		public event __GridEX_MouseMoveEventHandler MouseMoveEvent;
		internal void RaiseOnMouseMoveEvent(object sender, __GridEX_MouseMoveEvent e) { MouseMoveEvent?.Invoke(sender, e); }
		public event __GridEX_MouseUpEventHandler MouseUpEvent;
		internal void RaiseOnMouseUpEvent(object sender, __GridEX_MouseUpEvent e) { MouseUpEvent?.Invoke(sender, e); }
		/// <summary>
		/// KeyPressEvent is raised with a __GridEX_KeyPressEvent whose keyAscii is a copy, so the
		/// read-back rule of the OLE events applies.
		/// </summary>
		public event __GridEX_KeyPressEventHandler KeyPressEvent;
		internal void RaiseOnKeyPressEvent(object sender, __GridEX_KeyPressEvent e) { KeyPressEvent?.Invoke(sender, e); }
		/// <summary>
		/// FirstItemChange is the last event, matching the last method of the grid's sink
		/// interface.
		/// </summary>
		public event EventHandler FirstItemChange;
		internal void RaiseOnFirstItemChange(object sender, EventArgs e) { FirstItemChange?.Invoke(sender, e); }
	}

	/// <summary>The preview control's wrapper: its events only, for AxGEXPreviewEventMulticaster.</summary>
	public class AxGEXPreview : System.Windows.Forms.Control
	{
		/// <summary>
		/// AxGEXPreview derives from Control and adds only these six events, with no child controls
		/// or properties. The doubled On in RaiseOnOnCloseClick comes from putting the RaiseOn
		/// prefix before an event whose own name starts with On.
		/// </summary>
		public event EventHandler OnCloseClick;
		internal void RaiseOnOnCloseClick(object sender, EventArgs e) { OnCloseClick?.Invoke(sender, e); }
		/// <summary>
		/// BeforePaginating and AfterPaginating carry no data; besides the sender, a handler
		/// receives only the EventArgs the raiser passes.
		/// </summary>
		public event EventHandler BeforePaginating;
		internal void RaiseOnBeforePaginating(object sender, EventArgs e) { BeforePaginating?.Invoke(sender, e); }
		public event EventHandler AfterPaginating;
		internal void RaiseOnAfterPaginating(object sender, EventArgs e) { AfterPaginating?.Invoke(sender, e); }
		public event EventHandler ZoomChanged;
		internal void RaiseOnZoomChanged(object sender, EventArgs e) { ZoomChanged?.Invoke(sender, e); }
		public event EventHandler PageChanged;
		internal void RaiseOnPageChanged(object sender, EventArgs e) { PageChanged?.Invoke(sender, e); }
		/// <summary>
		/// OnPrintClick is the preview's one event with data. It is raised with a
		/// __GEXPreview_OnPrintClickEvent, so handlers answer through its usePrintSetupDlg object.
		/// </summary>
		public event __GEXPreview_OnPrintClickEventHandler OnPrintClick;
		internal void RaiseOnOnPrintClick(object sender, __GEXPreview_OnPrintClickEvent e) { OnPrintClick?.Invoke(sender, e); }
	}
}
