// Stand-in declarations for the COM interop of the GridEX 2000 type library (not to be had here): the grid's and
// the preview's event (sink) interfaces, their event delegates, and the grid's sink helper that its event provider
// advises. Signatures follow the sinks in AxGridEX20 and the providers here.
using System;
using System.Runtime.InteropServices;

namespace GridEX20
{
	/// <summary>The grid's event interface. The grid control (stubs/GridEX20) calls these methods on its sink.</summary>
	[ComImport, Guid("DCEC976F-7CE9-437D-B38B-35D5FD052B7A"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden)]
	public interface __GridEX
	{
		/// <summary>
		/// Each method stands for one grid event: the grid calls its sink through this interface,
		/// and __GridEX_SinkHelper below is one implementation. Parameterless methods such as this
		/// one, SelectionChange and AfterUpdate report only that something happened. Although it is
		/// marked ComImport and dispatch-only, it is an ordinary C# interface that any managed
		/// class may implement.
		/// </summary>
		void LeftColChange();
		/// <summary>
		/// Value parameters such as lastRow and lastCol are copies; nothing a sink does to them
		/// reaches the grid.
		/// </summary>
		void RowColChange(int lastRow, short lastCol);
		/// <summary>
		/// JSRet* parameters are not ref: the sink receives the object the grid passed. Since each
		/// method returns void, such an object is the only way a sink can hand an answer back.
		/// </summary>
		void ColResize(short colIndex, int newColWidth, JSRetBoolean cancel);
		void RowResize(int newRowHeight, JSRetBoolean cancel);
		void CardResize(int newCardWidth, JSRetBoolean cancel);
		void DropList(short colIndex);
		/// <summary>
		/// value is typed object and can carry any entry type, boxed if it is a value type.
		/// </summary>
		void ListSelected(short colIndex, int valueListIndex, object value);
		/// <summary>
		/// values is passed without ref, so a sink can work with the object it receives but cannot
		/// make the grid's own variable hold a different one.
		/// </summary>
		void UnboundReadData(int rowIndex, object bookmark, JSRowData values);
		void RowDrag(short button, short shift);
		/// <summary>
		/// The colours are uint and the font a stdole.StdFont, which are OLE types and not their
		/// System.Drawing counterparts.
		/// </summary>
		void InitCustomEdit(short colIndex, uint editBackColor, uint editForeColor, stdole.StdFont editFont);
		void ShowCustomEdit(short colIndex, float editLeft, float editTop, float editWidth, float editHeight, bool editVisible);
		void EndCustomEdit(short colIndex);
		/// <summary>
		/// From here to OLEStartDrag every parameter is ref, so a sink may assign any of them; the
		/// grid sees the new value in its own variable once the call returns.
		/// </summary>
		void OLECompleteDrag(ref int effect);
		void OLEDragDrop(ref JSDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y);
		/// <summary>
		/// OLEDragOver takes the same six ref parameters as OLEDragDrop and a seventh, state.
		/// </summary>
		void OLEDragOver(ref JSDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y, ref short state);
		void OLEGiveFeedback(ref int effect, ref bool defaultCursors);
		void OLESetData(ref JSDataObject data, ref short dataFormat);
		void OLEStartDrag(ref JSDataObject data, ref int allowedEffects);
		/// <summary>
		/// BeforeDeleteEX names the row by int index and object bookmark; BeforeDelete further down
		/// passes only the answer object.
		/// </summary>
		void BeforeDeleteEX(int rowIndex, object bookmark, JSRetBoolean cancel);
		void ColButtonClick(short colIndex);
		/// <summary>
		/// rowBuffer is ref, so unlike UnboundReadData's values, a sink can replace the JSRowData
		/// the grid holds, not only act on it.
		/// </summary>
		void RowFormat(ref JSRowData rowBuffer);
		void BeforePrinting(int nPages, JSRetBoolean cancel);
		/// <summary>
		/// BeforePrintPage has no answer object among its parameters, unlike BeforePrinting and
		/// PrintingProgress.
		/// </summary>
		void BeforePrintPage(int pageNumber, int nPages);
		void PrintingProgress(float printProgress, JSRetBoolean cancel);
		/// <summary>
		/// newData is a string passed by value; the answer object here is named cancelUpdate.
		/// </summary>
		void NotInList(short colIndex, string newData, JSRetBoolean cancelUpdate);
		void SelectionChange();
		void BeforeColEdit(short colIndex, JSRetBoolean cancel);
		void AfterColEdit(short colIndex);
		void BeforeColUpdate(int row, short colIndex, string oldValue, JSRetBoolean cancel);
		void Error(int errNumber, JSRetBoolean displayMessage);
		void BeforeUpdate(JSRetBoolean cancel);
		void AfterColUpdate(short colIndex);
		void AfterUpdate();
		void Change();
		/// <summary>
		/// ColumnHeaderClick and GroupByBoxHeaderClick pass the JSColumn or JSGroup object itself
		/// rather than an index.
		/// </summary>
		void ColumnHeaderClick(JSColumn column);
		void GroupByBoxHeaderClick(JSGroup group);
		void BeforeColMove(JSColumn column, short newPosition, JSRetBoolean cancel);
		void AfterColMove();
		void BeforeColumnDrag(JSColumn column, JSRetBoolean cancel);
		void BeforeGroupDrag(JSGroup group, JSRetBoolean cancel);
		void AfterGroupChange();
		/// <summary>
		/// changeOperation is a jgexGroupChange and groupPosition a short, both passed by value.
		/// </summary>
		void BeforeGroupChange(JSGroup group, jgexGroupChange changeOperation, short groupPosition, JSRetBoolean cancel);
		void AfterDelete();
		void BeforeDelete(JSRetBoolean cancel);
		/// <summary>
		/// FetchData and FetchIcon locate a cell by rowIndex, colIndex and rowBookmark. They take a
		/// JSRetVariant or a JSRetInteger as the only way back for the sink's result.
		/// </summary>
		void FetchData(int rowIndex, short colIndex, object rowBookmark, JSRetVariant value);
		void FetchIcon(int rowIndex, short colIndex, object rowBookmark, JSRetInteger iconIndex);
		void UnboundDelete(int rowIndex, object bookmark);
		/// <summary>
		/// UnboundAddNew gets no row index or bookmark; newRowBookmark is a JSRetVariant passed in
		/// alongside values.
		/// </summary>
		void UnboundAddNew(JSRetVariant newRowBookmark, JSRowData values);
		void UnboundUpdate(int rowIndex, object bookmark, JSRowData values);
		void Click();
		void DblClick();
		/// <summary>
		/// The key and mouse methods take all their parameters by ref, like the OLE ones, so a sink
		/// can change their values for the grid to see.
		/// </summary>
		void KeyDown(ref short keyCode, ref short shift);
		void KeyUp(ref short keyCode, ref short shift);
		void MouseDown(ref short button, ref short shift, ref float x, ref float y);
		void MouseMove(ref short button, ref short shift, ref float x, ref float y);
		void MouseUp(ref short button, ref short shift, ref float x, ref float y);
		/// <summary>
		/// keyAscii is a ref short, not a char.
		/// </summary>
		void KeyPress(ref short keyAscii);
		/// <summary>
		/// FirstItemChange closes the list; the AxGridEX20 events and the sink helper below follow
		/// this order.
		/// </summary>
		void FirstItemChange();
	}

	/// <summary>The preview's event interface.</summary>
	[ComImport, Guid("66AFCD9B-5FD2-4D4F-862B-0700EC556D38"), InterfaceType(ComInterfaceType.InterfaceIsIDispatch), TypeLibType(TypeLibTypeFlags.FHidden)]
	public interface __GEXPreview
	{
		/// <summary>
		/// The preview's sink has six methods; only OnPrintClick takes an argument.
		/// </summary>
		void OnCloseClick();
		/// <summary>
		/// returnValue is a JSRetBoolean passed by value, the same answer-object pattern as the
		/// grid's cancel parameters.
		/// </summary>
		void OnPrintClick(JSRetBoolean returnValue);
		void BeforePaginating();
		void AfterPaginating();
		void ZoomChanged();
		void PageChanged();
	}

	/// <summary>
	/// Event interfaces of the coclasses. Their events are reached through the providers' add_/remove_ methods; the
	/// interfaces declare none, since the coclass GEXPreviewClass that implements one declares no event members.
	/// </summary>
	[ComVisible(false), ComEventInterface(typeof(__GridEX), typeof(__GridEX_EventProvider))]
	public interface __GridEX_Event { }
	/// <summary>
	/// ComEventInterface ties each empty event interface to its source interface, __GridEX or
	/// __GEXPreview, and to the provider class that implements the add_ and remove_ methods.
	/// ComVisible(false) keeps both interfaces out of COM's view.
	/// </summary>
	[ComVisible(false), ComEventInterface(typeof(__GEXPreview), typeof(__GEXPreview_EventProvider))]
	public interface __GEXPreview_Event { }

	/// <summary>
	/// These delegates mirror the interface methods one for one: the same parameters, the same ref
	/// modifiers and a void return, with no sender. A sink helper callback can therefore pass its
	/// arguments straight through. They are distinct from the (sender, e) delegates of the same
	/// names in AxGridEX20.
	/// </summary>
	public delegate void __GridEX_LeftColChangeEventHandler();
	public delegate void __GridEX_RowColChangeEventHandler(int lastRow, short lastCol);
	public delegate void __GridEX_ColResizeEventHandler(short colIndex, int newColWidth, JSRetBoolean cancel);
	public delegate void __GridEX_RowResizeEventHandler(int newRowHeight, JSRetBoolean cancel);
	public delegate void __GridEX_CardResizeEventHandler(int newCardWidth, JSRetBoolean cancel);
	public delegate void __GridEX_DropListEventHandler(short colIndex);
	public delegate void __GridEX_ListSelectedEventHandler(short colIndex, int valueListIndex, object value);
	public delegate void __GridEX_UnboundReadDataEventHandler(int rowIndex, object bookmark, JSRowData values);
	public delegate void __GridEX_RowDragEventHandler(short button, short shift);
	public delegate void __GridEX_InitCustomEditEventHandler(short colIndex, uint editBackColor, uint editForeColor, stdole.StdFont editFont);
	public delegate void __GridEX_ShowCustomEditEventHandler(short colIndex, float editLeft, float editTop, float editWidth, float editHeight, bool editVisible);
	public delegate void __GridEX_EndCustomEditEventHandler(short colIndex);
	/// <summary>
	/// Because the delegate has a ref parameter, a lambda or method attached to it must declare
	/// that parameter ref as well, and any assignment it makes lands in the caller's variable.
	/// </summary>
	public delegate void __GridEX_OLECompleteDragEventHandler(ref int effect);
	public delegate void __GridEX_OLEDragDropEventHandler(ref JSDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y);
	public delegate void __GridEX_OLEDragOverEventHandler(ref JSDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y, ref short state);
	public delegate void __GridEX_OLEGiveFeedbackEventHandler(ref int effect, ref bool defaultCursors);
	public delegate void __GridEX_OLESetDataEventHandler(ref JSDataObject data, ref short dataFormat);
	public delegate void __GridEX_OLEStartDragEventHandler(ref JSDataObject data, ref int allowedEffects);
	public delegate void __GridEX_BeforeDeleteEXEventHandler(int rowIndex, object bookmark, JSRetBoolean cancel);
	public delegate void __GridEX_ColButtonClickEventHandler(short colIndex);
	public delegate void __GridEX_RowFormatEventHandler(ref JSRowData rowBuffer);
	public delegate void __GridEX_BeforePrintingEventHandler(int nPages, JSRetBoolean cancel);
	public delegate void __GridEX_BeforePrintPageEventHandler(int pageNumber, int nPages);
	public delegate void __GridEX_PrintingProgressEventHandler(float printProgress, JSRetBoolean cancel);
	public delegate void __GridEX_NotInListEventHandler(short colIndex, string newData, JSRetBoolean cancelUpdate);
	public delegate void __GridEX_SelectionChangeEventHandler();
	public delegate void __GridEX_BeforeColEditEventHandler(short colIndex, JSRetBoolean cancel);
	public delegate void __GridEX_AfterColEditEventHandler(short colIndex);
	public delegate void __GridEX_BeforeColUpdateEventHandler(int row, short colIndex, string oldValue, JSRetBoolean cancel);
	public delegate void __GridEX_ErrorEventHandler(int errNumber, JSRetBoolean displayMessage);
	public delegate void __GridEX_BeforeUpdateEventHandler(JSRetBoolean cancel);
	public delegate void __GridEX_AfterColUpdateEventHandler(short colIndex);
	public delegate void __GridEX_AfterUpdateEventHandler();
	public delegate void __GridEX_ChangeEventHandler();
	public delegate void __GridEX_ColumnHeaderClickEventHandler(JSColumn column);
	public delegate void __GridEX_GroupByBoxHeaderClickEventHandler(JSGroup group);
	public delegate void __GridEX_BeforeColMoveEventHandler(JSColumn column, short newPosition, JSRetBoolean cancel);
	public delegate void __GridEX_AfterColMoveEventHandler();
	public delegate void __GridEX_BeforeColumnDragEventHandler(JSColumn column, JSRetBoolean cancel);
	public delegate void __GridEX_BeforeGroupDragEventHandler(JSGroup group, JSRetBoolean cancel);
	public delegate void __GridEX_AfterGroupChangeEventHandler();
	public delegate void __GridEX_BeforeGroupChangeEventHandler(JSGroup group, jgexGroupChange changeOperation, short groupPosition, JSRetBoolean cancel);
	public delegate void __GridEX_AfterDeleteEventHandler();
	/// <summary>
	/// GridEX20.__GridEX_BeforeDeleteEventHandler takes only a JSRetBoolean, while
	/// AxGridEX20.__GridEX_BeforeDeleteEventHandler takes a sender and a
	/// __GridEX_BeforeDeleteEvent. A file importing both namespaces must qualify this name and the
	/// other delegate names the two namespaces share.
	/// </summary>
	public delegate void __GridEX_BeforeDeleteEventHandler(JSRetBoolean cancel);
	public delegate void __GridEX_FetchDataEventHandler(int rowIndex, short colIndex, object rowBookmark, JSRetVariant value);
	public delegate void __GridEX_FetchIconEventHandler(int rowIndex, short colIndex, object rowBookmark, JSRetInteger iconIndex);
	public delegate void __GridEX_UnboundDeleteEventHandler(int rowIndex, object bookmark);
	public delegate void __GridEX_UnboundAddNewEventHandler(JSRetVariant newRowBookmark, JSRowData values);
	public delegate void __GridEX_UnboundUpdateEventHandler(int rowIndex, object bookmark, JSRowData values);
	public delegate void __GridEX_ClickEventHandler();
	public delegate void __GridEX_DblClickEventHandler();
	public delegate void __GridEX_KeyDownEventHandler(ref short keyCode, ref short shift);
	public delegate void __GridEX_KeyUpEventHandler(ref short keyCode, ref short shift);
	public delegate void __GridEX_MouseDownEventHandler(ref short button, ref short shift, ref float x, ref float y);
	public delegate void __GridEX_MouseMoveEventHandler(ref short button, ref short shift, ref float x, ref float y);
	public delegate void __GridEX_MouseUpEventHandler(ref short button, ref short shift, ref float x, ref float y);
	public delegate void __GridEX_KeyPressEventHandler(ref short keyAscii);
	public delegate void __GridEX_FirstItemChangeEventHandler();
	/// <summary>
	/// The preview's delegates follow the same one-for-one rule for __GEXPreview.
	/// </summary>
	public delegate void __GEXPreview_OnCloseClickEventHandler();
	public delegate void __GEXPreview_OnPrintClickEventHandler(JSRetBoolean returnValue);
	public delegate void __GEXPreview_BeforePaginatingEventHandler();
	public delegate void __GEXPreview_AfterPaginatingEventHandler();
	public delegate void __GEXPreview_ZoomChangedEventHandler();
	public delegate void __GEXPreview_PageChangedEventHandler();

	/// <summary>Sink advised by __GridEX_EventProvider: each callback forwards to its delegate when one is set.</summary>
	[TypeLibType(TypeLibTypeFlags.FHidden), ClassInterface(ClassInterfaceType.None)]
	public sealed class __GridEX_SinkHelper : __GridEX
	{
		/// <summary>
		/// m_dwCookie is public, and nothing in this class reads or writes it; it stays 0 until
		/// other code sets it.
		/// </summary>
		public int m_dwCookie;
		/// <summary>
		/// There is one public delegate field per interface method, each null until set. A field
		/// may hold a multicast delegate, whose targets then run in the order they were combined.
		/// Assigning a field replaces what it held rather than adding to it.
		/// </summary>
		public __GridEX_LeftColChangeEventHandler m_LeftColChangeDelegate;
		public __GridEX_RowColChangeEventHandler m_RowColChangeDelegate;
		public __GridEX_ColResizeEventHandler m_ColResizeDelegate;
		public __GridEX_RowResizeEventHandler m_RowResizeDelegate;
		public __GridEX_CardResizeEventHandler m_CardResizeDelegate;
		public __GridEX_DropListEventHandler m_DropListDelegate;
		public __GridEX_ListSelectedEventHandler m_ListSelectedDelegate;
		public __GridEX_UnboundReadDataEventHandler m_UnboundReadDataDelegate;
		public __GridEX_RowDragEventHandler m_RowDragDelegate;
		public __GridEX_InitCustomEditEventHandler m_InitCustomEditDelegate;
		public __GridEX_ShowCustomEditEventHandler m_ShowCustomEditDelegate;
		public __GridEX_EndCustomEditEventHandler m_EndCustomEditDelegate;
		public __GridEX_OLECompleteDragEventHandler m_OLECompleteDragDelegate;
		public __GridEX_OLEDragDropEventHandler m_OLEDragDropDelegate;
		public __GridEX_OLEDragOverEventHandler m_OLEDragOverDelegate;
		public __GridEX_OLEGiveFeedbackEventHandler m_OLEGiveFeedbackDelegate;
		public __GridEX_OLESetDataEventHandler m_OLESetDataDelegate;
		public __GridEX_OLEStartDragEventHandler m_OLEStartDragDelegate;
		public __GridEX_BeforeDeleteEXEventHandler m_BeforeDeleteEXDelegate;
		public __GridEX_ColButtonClickEventHandler m_ColButtonClickDelegate;
		public __GridEX_RowFormatEventHandler m_RowFormatDelegate;
		public __GridEX_BeforePrintingEventHandler m_BeforePrintingDelegate;
		public __GridEX_BeforePrintPageEventHandler m_BeforePrintPageDelegate;
		public __GridEX_PrintingProgressEventHandler m_PrintingProgressDelegate;
		public __GridEX_NotInListEventHandler m_NotInListDelegate;
		public __GridEX_SelectionChangeEventHandler m_SelectionChangeDelegate;
		public __GridEX_BeforeColEditEventHandler m_BeforeColEditDelegate;
		public __GridEX_AfterColEditEventHandler m_AfterColEditDelegate;
		public __GridEX_BeforeColUpdateEventHandler m_BeforeColUpdateDelegate;
		public __GridEX_ErrorEventHandler m_ErrorDelegate;
		public __GridEX_BeforeUpdateEventHandler m_BeforeUpdateDelegate;
		public __GridEX_AfterColUpdateEventHandler m_AfterColUpdateDelegate;
		public __GridEX_AfterUpdateEventHandler m_AfterUpdateDelegate;
		public __GridEX_ChangeEventHandler m_ChangeDelegate;
		public __GridEX_ColumnHeaderClickEventHandler m_ColumnHeaderClickDelegate;
		public __GridEX_GroupByBoxHeaderClickEventHandler m_GroupByBoxHeaderClickDelegate;
		public __GridEX_BeforeColMoveEventHandler m_BeforeColMoveDelegate;
		public __GridEX_AfterColMoveEventHandler m_AfterColMoveDelegate;
		public __GridEX_BeforeColumnDragEventHandler m_BeforeColumnDragDelegate;
		public __GridEX_BeforeGroupDragEventHandler m_BeforeGroupDragDelegate;
		public __GridEX_AfterGroupChangeEventHandler m_AfterGroupChangeDelegate;
		public __GridEX_BeforeGroupChangeEventHandler m_BeforeGroupChangeDelegate;
		public __GridEX_AfterDeleteEventHandler m_AfterDeleteDelegate;
		/// <summary>
		/// m_BeforeDeleteDelegate is of this namespace's BeforeDelete delegate type, which takes
		/// only the answer object.
		/// </summary>
		public __GridEX_BeforeDeleteEventHandler m_BeforeDeleteDelegate;
		public __GridEX_FetchDataEventHandler m_FetchDataDelegate;
		public __GridEX_FetchIconEventHandler m_FetchIconDelegate;
		public __GridEX_UnboundDeleteEventHandler m_UnboundDeleteDelegate;
		public __GridEX_UnboundAddNewEventHandler m_UnboundAddNewDelegate;
		public __GridEX_UnboundUpdateEventHandler m_UnboundUpdateDelegate;
		public __GridEX_ClickEventHandler m_ClickDelegate;
		public __GridEX_DblClickEventHandler m_DblClickDelegate;
		public __GridEX_KeyDownEventHandler m_KeyDownDelegate;
		public __GridEX_KeyUpEventHandler m_KeyUpDelegate;
		public __GridEX_MouseDownEventHandler m_MouseDownDelegate;
		public __GridEX_MouseMoveEventHandler m_MouseMoveDelegate;
		public __GridEX_MouseUpEventHandler m_MouseUpDelegate;
		public __GridEX_KeyPressEventHandler m_KeyPressDelegate;
		public __GridEX_FirstItemChangeEventHandler m_FirstItemChangeDelegate;
		/// <summary>
		/// Every callback forwards through ?., which reads the field once. With no delegate set the
		/// call is a no-op, and the grid's call returns without any handler having run.
		/// </summary>
		public void LeftColChange() { m_LeftColChangeDelegate?.Invoke(); }
		public void RowColChange(int lastRow, short lastCol) { m_RowColChangeDelegate?.Invoke(lastRow, lastCol); }
		/// <summary>
		/// JSRet* arguments go to the delegate exactly as the grid passed them, without being
		/// wrapped in an event-data object as AxGridEX20 does.
		/// </summary>
		public void ColResize(short colIndex, int newColWidth, JSRetBoolean cancel) { m_ColResizeDelegate?.Invoke(colIndex, newColWidth, cancel); }
		public void RowResize(int newRowHeight, JSRetBoolean cancel) { m_RowResizeDelegate?.Invoke(newRowHeight, cancel); }
		public void CardResize(int newCardWidth, JSRetBoolean cancel) { m_CardResizeDelegate?.Invoke(newCardWidth, cancel); }
		public void DropList(short colIndex) { m_DropListDelegate?.Invoke(colIndex); }
		public void ListSelected(short colIndex, int valueListIndex, object value) { m_ListSelectedDelegate?.Invoke(colIndex, valueListIndex, value); }
		public void UnboundReadData(int rowIndex, object bookmark, JSRowData values) { m_UnboundReadDataDelegate?.Invoke(rowIndex, bookmark, values); }
		public void RowDrag(short button, short shift) { m_RowDragDelegate?.Invoke(button, shift); }
		public void InitCustomEdit(short colIndex, uint editBackColor, uint editForeColor, stdole.StdFont editFont) { m_InitCustomEditDelegate?.Invoke(colIndex, editBackColor, editForeColor, editFont); }
		public void ShowCustomEdit(short colIndex, float editLeft, float editTop, float editWidth, float editHeight, bool editVisible) { m_ShowCustomEditDelegate?.Invoke(colIndex, editLeft, editTop, editWidth, editHeight, editVisible); }
		public void EndCustomEdit(short colIndex) { m_EndCustomEditDelegate?.Invoke(colIndex); }
		/// <summary>
		/// ref arguments are handed on with ref, so an assignment inside the delegate goes through
		/// this method's parameter straight to the grid's variable.
		/// </summary>
		public void OLECompleteDrag(ref int effect) { m_OLECompleteDragDelegate?.Invoke(ref effect); }
		public void OLEDragDrop(ref JSDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y) { m_OLEDragDropDelegate?.Invoke(ref data, ref effect, ref button, ref shift, ref x, ref y); }
		public void OLEDragOver(ref JSDataObject data, ref int effect, ref short button, ref short shift, ref float x, ref float y, ref short state) { m_OLEDragOverDelegate?.Invoke(ref data, ref effect, ref button, ref shift, ref x, ref y, ref state); }
		public void OLEGiveFeedback(ref int effect, ref bool defaultCursors) { m_OLEGiveFeedbackDelegate?.Invoke(ref effect, ref defaultCursors); }
		public void OLESetData(ref JSDataObject data, ref short dataFormat) { m_OLESetDataDelegate?.Invoke(ref data, ref dataFormat); }
		public void OLEStartDrag(ref JSDataObject data, ref int allowedEffects) { m_OLEStartDragDelegate?.Invoke(ref data, ref allowedEffects); }
		public void BeforeDeleteEX(int rowIndex, object bookmark, JSRetBoolean cancel) { m_BeforeDeleteEXDelegate?.Invoke(rowIndex, bookmark, cancel); }
		public void ColButtonClick(short colIndex) { m_ColButtonClickDelegate?.Invoke(colIndex); }
		/// <summary>
		/// Passing rowBuffer by ref lets the delegate replace the grid's JSRowData, not only use
		/// it.
		/// </summary>
		public void RowFormat(ref JSRowData rowBuffer) { m_RowFormatDelegate?.Invoke(ref rowBuffer); }
		public void BeforePrinting(int nPages, JSRetBoolean cancel) { m_BeforePrintingDelegate?.Invoke(nPages, cancel); }
		public void BeforePrintPage(int pageNumber, int nPages) { m_BeforePrintPageDelegate?.Invoke(pageNumber, nPages); }
		public void PrintingProgress(float printProgress, JSRetBoolean cancel) { m_PrintingProgressDelegate?.Invoke(printProgress, cancel); }
		public void NotInList(short colIndex, string newData, JSRetBoolean cancelUpdate) { m_NotInListDelegate?.Invoke(colIndex, newData, cancelUpdate); }
		public void SelectionChange() { m_SelectionChangeDelegate?.Invoke(); }
		public void BeforeColEdit(short colIndex, JSRetBoolean cancel) { m_BeforeColEditDelegate?.Invoke(colIndex, cancel); }
		public void AfterColEdit(short colIndex) { m_AfterColEditDelegate?.Invoke(colIndex); }
		public void BeforeColUpdate(int row, short colIndex, string oldValue, JSRetBoolean cancel) { m_BeforeColUpdateDelegate?.Invoke(row, colIndex, oldValue, cancel); }
		public void Error(int errNumber, JSRetBoolean displayMessage) { m_ErrorDelegate?.Invoke(errNumber, displayMessage); }
		public void BeforeUpdate(JSRetBoolean cancel) { m_BeforeUpdateDelegate?.Invoke(cancel); }
		public void AfterColUpdate(short colIndex) { m_AfterColUpdateDelegate?.Invoke(colIndex); }
		public void AfterUpdate() { m_AfterUpdateDelegate?.Invoke(); }
		public void Change() { m_ChangeDelegate?.Invoke(); }
		public void ColumnHeaderClick(JSColumn column) { m_ColumnHeaderClickDelegate?.Invoke(column); }
		public void GroupByBoxHeaderClick(JSGroup group) { m_GroupByBoxHeaderClickDelegate?.Invoke(group); }
		public void BeforeColMove(JSColumn column, short newPosition, JSRetBoolean cancel) { m_BeforeColMoveDelegate?.Invoke(column, newPosition, cancel); }
		public void AfterColMove() { m_AfterColMoveDelegate?.Invoke(); }
		public void BeforeColumnDrag(JSColumn column, JSRetBoolean cancel) { m_BeforeColumnDragDelegate?.Invoke(column, cancel); }
		public void BeforeGroupDrag(JSGroup group, JSRetBoolean cancel) { m_BeforeGroupDragDelegate?.Invoke(group, cancel); }
		public void AfterGroupChange() { m_AfterGroupChangeDelegate?.Invoke(); }
		public void BeforeGroupChange(JSGroup group, jgexGroupChange changeOperation, short groupPosition, JSRetBoolean cancel) { m_BeforeGroupChangeDelegate?.Invoke(group, changeOperation, groupPosition, cancel); }
		public void AfterDelete() { m_AfterDeleteDelegate?.Invoke(); }
		/// <summary>
		/// Forwards to m_BeforeDeleteDelegate only; unlike the event of the same name on AxGridEX,
		/// setting this field changes nothing else.
		/// </summary>
		public void BeforeDelete(JSRetBoolean cancel) { m_BeforeDeleteDelegate?.Invoke(cancel); }
		public void FetchData(int rowIndex, short colIndex, object rowBookmark, JSRetVariant value) { m_FetchDataDelegate?.Invoke(rowIndex, colIndex, rowBookmark, value); }
		public void FetchIcon(int rowIndex, short colIndex, object rowBookmark, JSRetInteger iconIndex) { m_FetchIconDelegate?.Invoke(rowIndex, colIndex, rowBookmark, iconIndex); }
		public void UnboundDelete(int rowIndex, object bookmark) { m_UnboundDeleteDelegate?.Invoke(rowIndex, bookmark); }
		public void UnboundAddNew(JSRetVariant newRowBookmark, JSRowData values) { m_UnboundAddNewDelegate?.Invoke(newRowBookmark, values); }
		public void UnboundUpdate(int rowIndex, object bookmark, JSRowData values) { m_UnboundUpdateDelegate?.Invoke(rowIndex, bookmark, values); }
		public void Click() { m_ClickDelegate?.Invoke(); }
		public void DblClick() { m_DblClickDelegate?.Invoke(); }
		/// <summary>
		/// The key callbacks pass keyCode and shift by ref, as the mouse and KeyPress callbacks
		/// pass theirs.
		/// </summary>
		public void KeyDown(ref short keyCode, ref short shift) { m_KeyDownDelegate?.Invoke(ref keyCode, ref shift); }
		public void KeyUp(ref short keyCode, ref short shift) { m_KeyUpDelegate?.Invoke(ref keyCode, ref shift); }
		public void MouseDown(ref short button, ref short shift, ref float x, ref float y) { m_MouseDownDelegate?.Invoke(ref button, ref shift, ref x, ref y); }
		public void MouseMove(ref short button, ref short shift, ref float x, ref float y) { m_MouseMoveDelegate?.Invoke(ref button, ref shift, ref x, ref y); }
		public void MouseUp(ref short button, ref short shift, ref float x, ref float y) { m_MouseUpDelegate?.Invoke(ref button, ref shift, ref x, ref y); }
		public void KeyPress(ref short keyAscii) { m_KeyPressDelegate?.Invoke(ref keyAscii); }
		/// <summary>
		/// This is the last callback, matching FirstItemChange at the end of __GridEX.
		/// </summary>
		public void FirstItemChange() { m_FirstItemChangeDelegate?.Invoke(); }
		/// <summary>
		/// The constructor is internal and the class sealed, so only code in this assembly creates
		/// sink helpers and no class can derive from one. ClassInterface(None) means COM sees only
		/// the __GridEX implementation, with no class interface.
		/// </summary>
		internal __GridEX_SinkHelper() { }
	}
}
