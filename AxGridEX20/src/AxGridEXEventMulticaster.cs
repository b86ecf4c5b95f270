/*
 * Receives the grid control's COM events through the GridEX20.__GridEX sink interface and forwards
 * each one to the owning AxGridEX. Every method wraps its arguments in a new event-args object (an
 * empty System.EventArgs when there are none) and calls the matching RaiseOn method on the parent,
 * passing the parent as sender. For ref parameters, the values are read back from the event-args
 * object after the handlers return, so any change a handler makes reaches the control. Parameters
 * of the JSRet and JSRowData types are not ref and get no copy-back, so any answer a handler gives
 * must go through the object itself.
 */
namespace AxGridEX20
{
    using System;
    using System.Runtime.InteropServices;
    using System.Windows.Forms;
    using stdole;

    /// <summary>
    /// With ClassInterfaceType.None, COM generates no class interface for this type, so COM callers
    /// reach it only through the interfaces it implements, here __GridEX.
    /// </summary>
    [ClassInterface(ClassInterfaceType.None)]
    public class AxGridEXEventMulticaster : GridEX20.__GridEX
    {
        /// <summary>
        /// The wrapper control that receives every forwarded event and serves as its sender. It is
        /// assigned only in the constructor and never checked for null, so a null parent makes the
        /// first incoming event throw a NullReferenceException.
        /// </summary>
        private AxGridEX parent;

		/// <summary>
		/// Binds the sink to one AxGridEX. Each event method dereferences this parent, so the
		/// instance is useful only with a non-null owner.
		/// </summary>
		public AxGridEXEventMulticaster(AxGridEX parent)
        {
            this.parent = parent;
        }

#pragma warning disable 108

public virtual void LeftColChange(){
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnLeftColChange(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// The event args carry only the previous row and column (row as Int32, column as Int16). Nothing
/// is returned to the control.
/// </summary>
public virtual void RowColChange(System.Int32 lastRow , System.Int16 lastCol){
			__GridEX_RowColChangeEvent e = new __GridEX_RowColChangeEvent(lastRow,lastCol);
			parent.RaiseOnRowColChange(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// cancel is a by-value object reference handed straight into the event args. A handler answers
/// through that object, because nothing is copied back here.
/// </summary>
public virtual void ColResize(System.Int16 colIndex , System.Int32 newColWidth , GridEX20.JSRetBoolean cancel ){
			__GridEX_ColResizeEvent e = new __GridEX_ColResizeEvent(colIndex,newColWidth,cancel);
			parent.RaiseOnColResize(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void RowResize(System.Int32 newRowHeight , GridEX20.JSRetBoolean cancel ){
			__GridEX_RowResizeEvent e = new __GridEX_RowResizeEvent(newRowHeight,cancel);
			parent.RaiseOnRowResize(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void CardResize(System.Int32 newCardWidth , GridEX20.JSRetBoolean cancel ){
			__GridEX_CardResizeEvent e = new __GridEX_CardResizeEvent(newCardWidth,cancel);
			parent.RaiseOnCardResize(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void DropList(System.Int16 colIndex){
			__GridEX_DropListEvent e = new __GridEX_DropListEvent(colIndex);
			parent.RaiseOnDropList(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void ListSelected(System.Int16 colIndex , System.Int32 valueListIndex , System.Object value ){
			__GridEX_ListSelectedEvent e = new __GridEX_ListSelectedEvent(colIndex,valueListIndex,value);
			parent.RaiseOnListSelected(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// values is passed as a JSRowData object and not by ref. A handler fills or reads it in place, and
/// the reference itself cannot be swapped.
/// </summary>
public virtual void UnboundReadData(System.Int32 rowIndex , System.Object bookmark , GridEX20.JSRowData values ){
			__GridEX_UnboundReadDataEvent e = new __GridEX_UnboundReadDataEvent(rowIndex,bookmark,values);
			parent.RaiseOnUnboundReadData(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void RowDrag(System.Int16 button , System.Int16 shift){
			__GridEX_RowDragEvent e = new __GridEX_RowDragEvent(button,shift);
			parent.RaiseOnRowDrag(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// The colour values arrive as UInt32 and the font as a stdole.StdFont. They are forwarded
/// unchanged with no conversion to .NET colour or font types.
/// </summary>
public virtual void InitCustomEdit(System.Int16 colIndex , System.UInt32 editBackColor , System.UInt32 editForeColor , stdole.StdFont editFont){
			__GridEX_InitCustomEditEvent e = new __GridEX_InitCustomEditEvent(colIndex,editBackColor,editForeColor,editFont);
			parent.RaiseOnInitCustomEdit(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void ShowCustomEdit(System.Int16 colIndex , System.Single editLeft , System.Single editTop , System.Single editWidth , System.Single editHeight , System.Boolean editVisible){
			__GridEX_ShowCustomEditEvent e = new __GridEX_ShowCustomEditEvent(colIndex,editLeft,editTop,editWidth,editHeight,editVisible);
			parent.RaiseOnShowCustomEdit(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void EndCustomEdit(System.Int16 colIndex){
			__GridEX_EndCustomEditEvent e = new __GridEX_EndCustomEditEvent(colIndex);
			parent.RaiseOnEndCustomEdit(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// effect is a ref parameter. It is copied into the event args, the handlers run, and then e.effect
/// is written back so the control sees whatever value the handlers left.
/// </summary>
public virtual void OLECompleteDrag(ref System.Int32 effect){
			__GridEX_OLECompleteDragEvent e = new __GridEX_OLECompleteDragEvent(effect);
			parent.RaiseOnOLECompleteDrag(parent,e);
			effect = e.effect;
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// All six ref values round-trip through the event args. If no handler changes them, each is
/// written back with its original value. If a handler throws, the exception leaves before the
/// copy-back, and the caller's variables keep their incoming values.
/// </summary>
public virtual void OLEDragDrop(ref GridEX20.JSDataObject data , ref System.Int32 effect , ref System.Int16 button , ref System.Int16 shift , ref System.Single x , ref System.Single y){
			__GridEX_OLEDragDropEvent e = new __GridEX_OLEDragDropEvent(data,effect,button,shift,x,y);
			parent.RaiseOnOLEDragDrop(parent,e);
			// The copy-back follows the constructor's argument order. Every ref parameter must be
			// reassigned here, or a handler's change to that field would be lost.
			data = e.data;
			effect = e.effect;
			button = e.button;
			shift = e.shift;
			x = e.x;
			y = e.y;
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// This is the same round-trip as OLEDragDrop, plus state. All seven ref values are reassigned from
/// the args after the handlers run.
/// </summary>
public virtual void OLEDragOver(ref GridEX20.JSDataObject data , ref System.Int32 effect , ref System.Int16 button , ref System.Int16 shift , ref System.Single x , ref System.Single y , ref System.Int16 state){
			__GridEX_OLEDragOverEvent e = new __GridEX_OLEDragOverEvent(data,effect,button,shift,x,y,state);
			parent.RaiseOnOLEDragOver(parent,e);
			data = e.data;
			effect = e.effect;
			button = e.button;
			shift = e.shift;
			x = e.x;
			y = e.y;
			state = e.state;
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// Both effect and defaultCursors flow back to the control. For example, a handler that sets
/// e.defaultCursors to false leaves the caller's defaultCursors false after return.
/// </summary>
public virtual void OLEGiveFeedback(ref System.Int32 effect , ref System.Boolean defaultCursors){
			__GridEX_OLEGiveFeedbackEvent e = new __GridEX_OLEGiveFeedbackEvent(effect,defaultCursors);
			parent.RaiseOnOLEGiveFeedback(parent,e);
			effect = e.effect;
			defaultCursors = e.defaultCursors;
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// data and dataFormat are both ref. A handler may replace the data object or change the format,
/// and both replacements are returned to the control.
/// </summary>
public virtual void OLESetData(ref GridEX20.JSDataObject data , ref System.Int16 dataFormat){
			__GridEX_OLESetDataEvent e = new __GridEX_OLESetDataEvent(data,dataFormat);
			parent.RaiseOnOLESetData(parent,e);
			data = e.data;
			dataFormat = e.dataFormat;
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// A handler can narrow or change allowedEffects, or supply a different data object. Both are
/// copied back after RaiseOnOLEStartDrag returns.
/// </summary>
public virtual void OLEStartDrag(ref GridEX20.JSDataObject data , ref System.Int32 allowedEffects){
			__GridEX_OLEStartDragEvent e = new __GridEX_OLEStartDragEvent(data,allowedEffects);
			parent.RaiseOnOLEStartDrag(parent,e);
			data = e.data;
			allowedEffects = e.allowedEffects;
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void BeforeDeleteEX(System.Int32 rowIndex , System.Object bookmark , GridEX20.JSRetBoolean cancel ){
			__GridEX_BeforeDeleteEXEvent e = new __GridEX_BeforeDeleteEXEvent(rowIndex,bookmark,cancel);
			parent.RaiseOnBeforeDeleteEX(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void ColButtonClick(System.Int16 colIndex){
			__GridEX_ColButtonClickEvent e = new __GridEX_ColButtonClickEvent(colIndex);
			parent.RaiseOnColButtonClick(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// rowBuffer is ref, so a handler may substitute a different JSRowData object. e.rowBuffer is
/// assigned back, and the control receives that object.
/// </summary>
public virtual void RowFormat(ref GridEX20.JSRowData rowBuffer){
			__GridEX_RowFormatEvent e = new __GridEX_RowFormatEvent(rowBuffer);
			parent.RaiseOnRowFormat(parent,e);
			rowBuffer = e.rowBuffer;
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// nPages is a by-value count. Only cancel can carry a response back.
/// </summary>
public virtual void BeforePrinting(System.Int32 nPages , GridEX20.JSRetBoolean cancel ){
			__GridEX_BeforePrintingEvent e = new __GridEX_BeforePrintingEvent(nPages,cancel);
			parent.RaiseOnBeforePrinting(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void BeforePrintPage(System.Int32 pageNumber , System.Int32 nPages){
			__GridEX_BeforePrintPageEvent e = new __GridEX_BeforePrintPageEvent(pageNumber,nPages);
			parent.RaiseOnBeforePrintPage(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// printProgress is forwarded as a Single exactly as received. cancel is the only channel back to
/// the control.
/// </summary>
public virtual void PrintingProgress(System.Single printProgress , GridEX20.JSRetBoolean cancel ){
			__GridEX_PrintingProgressEvent e = new __GridEX_PrintingProgressEvent(printProgress,cancel);
			parent.RaiseOnPrintingProgress(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// newData is the text passed in by the control. The response goes through cancelUpdate, which is
/// not copied back here.
/// </summary>
public virtual void NotInList(System.Int16 colIndex , System.String newData , GridEX20.JSRetBoolean cancelUpdate ){
			__GridEX_NotInListEvent e = new __GridEX_NotInListEvent(colIndex,newData,cancelUpdate);
			parent.RaiseOnNotInList(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void SelectionChange(){
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnSelectionChange(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void BeforeColEdit(System.Int16 colIndex , GridEX20.JSRetBoolean cancel ){
			__GridEX_BeforeColEditEvent e = new __GridEX_BeforeColEditEvent(colIndex,cancel);
			parent.RaiseOnBeforeColEdit(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void AfterColEdit(System.Int16 colIndex){
			__GridEX_AfterColEditEvent e = new __GridEX_AfterColEditEvent(colIndex);
			parent.RaiseOnAfterColEdit(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void BeforeColUpdate(System.Int32 row , System.Int16 colIndex , System.String oldValue , GridEX20.JSRetBoolean cancel ){
			__GridEX_BeforeColUpdateEvent e = new __GridEX_BeforeColUpdateEvent(row,colIndex,oldValue,cancel);
			parent.RaiseOnBeforeColUpdate(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// errNumber is forwarded unchanged. displayMessage is a JSRetBoolean object through which a
/// handler gives its answer.
/// </summary>
public virtual void Error(System.Int32 errNumber , GridEX20.JSRetBoolean displayMessage ){
			__GridEX_ErrorEvent e = new __GridEX_ErrorEvent(errNumber,displayMessage);
			parent.RaiseOnError(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void BeforeUpdate(GridEX20.JSRetBoolean cancel ){
			__GridEX_BeforeUpdateEvent e = new __GridEX_BeforeUpdateEvent(cancel);
			parent.RaiseOnBeforeUpdate(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void AfterColUpdate(System.Int16 colIndex){
			__GridEX_AfterColUpdateEvent e = new __GridEX_AfterColUpdateEvent(colIndex);
			parent.RaiseOnAfterColUpdate(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void AfterUpdate(){
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnAfterUpdate(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void Change(){
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnChange(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void ColumnHeaderClick(GridEX20.JSColumn column){
			__GridEX_ColumnHeaderClickEvent e = new __GridEX_ColumnHeaderClickEvent(column);
			parent.RaiseOnColumnHeaderClick(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void GroupByBoxHeaderClick(GridEX20.JSGroup group){
			__GridEX_GroupByBoxHeaderClickEvent e = new __GridEX_GroupByBoxHeaderClickEvent(group);
			parent.RaiseOnGroupByBoxHeaderClick(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void BeforeColMove(GridEX20.JSColumn column , System.Int16 newPosition , GridEX20.JSRetBoolean cancel ){
			__GridEX_BeforeColMoveEvent e = new __GridEX_BeforeColMoveEvent(column,newPosition,cancel);
			parent.RaiseOnBeforeColMove(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void AfterColMove(){
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnAfterColMove(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void BeforeColumnDrag(GridEX20.JSColumn column , GridEX20.JSRetBoolean cancel ){
			__GridEX_BeforeColumnDragEvent e = new __GridEX_BeforeColumnDragEvent(column,cancel);
			parent.RaiseOnBeforeColumnDrag(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void BeforeGroupDrag(GridEX20.JSGroup group , GridEX20.JSRetBoolean cancel ){
			__GridEX_BeforeGroupDragEvent e = new __GridEX_BeforeGroupDragEvent(group,cancel);
			parent.RaiseOnBeforeGroupDrag(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void AfterGroupChange(){
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnAfterGroupChange(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// changeOperation is a jgexGroupChange value and groupPosition is an Int16. Both are passed
/// through unchanged with the group and cancel objects.
/// </summary>
public virtual void BeforeGroupChange(GridEX20.JSGroup group , GridEX20.jgexGroupChange changeOperation , System.Int16 groupPosition , GridEX20.JSRetBoolean cancel ){
			__GridEX_BeforeGroupChangeEvent e = new __GridEX_BeforeGroupChangeEvent(group,changeOperation,groupPosition,cancel);
			parent.RaiseOnBeforeGroupChange(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void AfterDelete(){
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnAfterDelete(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void BeforeDelete(GridEX20.JSRetBoolean cancel ){
			__GridEX_BeforeDeleteEvent e = new __GridEX_BeforeDeleteEvent(cancel);
			parent.RaiseOnBeforeDelete(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// value is a JSRetVariant slot owned by the control. A handler supplies the cell's data through
/// it, since this method returns nothing itself.
/// </summary>
public virtual void FetchData(System.Int32 rowIndex , System.Int16 colIndex , System.Object rowBookmark , GridEX20.JSRetVariant value ){
			__GridEX_FetchDataEvent e = new __GridEX_FetchDataEvent(rowIndex,colIndex,rowBookmark,value);
			parent.RaiseOnFetchData(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// iconIndex works like FetchData's value slot but carries an integer through a JSRetInteger
/// object.
/// </summary>
public virtual void FetchIcon(System.Int32 rowIndex , System.Int16 colIndex , System.Object rowBookmark , GridEX20.JSRetInteger iconIndex ){
			__GridEX_FetchIconEvent e = new __GridEX_FetchIconEvent(rowIndex,colIndex,rowBookmark,iconIndex);
			parent.RaiseOnFetchIcon(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void UnboundDelete(System.Int32 rowIndex , System.Object bookmark){
			__GridEX_UnboundDeleteEvent e = new __GridEX_UnboundDeleteEvent(rowIndex,bookmark);
			parent.RaiseOnUnboundDelete(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// newRowBookmark is a JSRetVariant. A handler can report the bookmark of the added row through it,
/// and values carries the row's data.
/// </summary>
public virtual void UnboundAddNew(GridEX20.JSRetVariant newRowBookmark , GridEX20.JSRowData values ){
			__GridEX_UnboundAddNewEvent e = new __GridEX_UnboundAddNewEvent(newRowBookmark,values);
			parent.RaiseOnUnboundAddNew(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void UnboundUpdate(System.Int32 rowIndex , System.Object bookmark , GridEX20.JSRowData values ){
			__GridEX_UnboundUpdateEvent e = new __GridEX_UnboundUpdateEvent(rowIndex,bookmark,values);
			parent.RaiseOnUnboundUpdate(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// This forwards to RaiseOnClickEvent, not RaiseOnClick. The key and mouse methods below also call
/// Raise methods ending in Event, so keep those names when editing.
/// </summary>
public virtual void Click(){
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnClickEvent(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void DblClick(){
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnDblClick(parent,e);
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// keyCode and shift round-trip through the args. If a handler sets e.keyCode to 0, the caller's
/// keyCode is 0 after this method returns.
/// </summary>
public virtual void KeyDown(ref System.Int16 keyCode , ref System.Int16 shift){
			__GridEX_KeyDownEvent e = new __GridEX_KeyDownEvent(keyCode,shift);
			parent.RaiseOnKeyDownEvent(parent,e);
			keyCode = e.keyCode;
			shift = e.shift;
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void KeyUp(ref System.Int16 keyCode , ref System.Int16 shift){
			__GridEX_KeyUpEvent e = new __GridEX_KeyUpEvent(keyCode,shift);
			parent.RaiseOnKeyUpEvent(parent,e);
			keyCode = e.keyCode;
			shift = e.shift;
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// All four mouse values are ref and are written back after the handlers run. The mouse move and
/// mouse up methods below repeat this exact pattern.
/// </summary>
public virtual void MouseDown(ref System.Int16 button , ref System.Int16 shift , ref System.Single x , ref System.Single y){
			__GridEX_MouseDownEvent e = new __GridEX_MouseDownEvent(button,shift,x,y);
			parent.RaiseOnMouseDownEvent(parent,e);
			button = e.button;
			shift = e.shift;
			x = e.x;
			y = e.y;
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void MouseMove(ref System.Int16 button , ref System.Int16 shift , ref System.Single x , ref System.Single y){
			__GridEX_MouseMoveEvent e = new __GridEX_MouseMoveEvent(button,shift,x,y);
			parent.RaiseOnMouseMoveEvent(parent,e);
			button = e.button;
			shift = e.shift;
			x = e.x;
			y = e.y;
		}    

#pragma warning restore 108 

#pragma warning disable 108

public virtual void MouseUp(ref System.Int16 button , ref System.Int16 shift , ref System.Single x , ref System.Single y){
			__GridEX_MouseUpEvent e = new __GridEX_MouseUpEvent(button,shift,x,y);
			parent.RaiseOnMouseUpEvent(parent,e);
			button = e.button;
			shift = e.shift;
			x = e.x;
			y = e.y;
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// keyAscii is the only value here. It is copied back, so a handler's replacement character code
/// reaches the control.
/// </summary>
public virtual void KeyPress(ref System.Int16 keyAscii){
			__GridEX_KeyPressEvent e = new __GridEX_KeyPressEvent(keyAscii);
			parent.RaiseOnKeyPressEvent(parent,e);
			keyAscii = e.keyAscii;
		}    

#pragma warning restore 108 

#pragma warning disable 108

/// <summary>
/// This is the last sink method. It forwards with empty EventArgs like the other data-less events.
/// </summary>
public virtual void FirstItemChange(){
			System.EventArgs e = new System.EventArgs();
			parent.RaiseOnFirstItemChange(parent,e);
		}    

#pragma warning restore 108 
	}
}
