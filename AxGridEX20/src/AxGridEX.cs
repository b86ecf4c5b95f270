// Stand-in for AxGridEX20.AxGridEX, the ActiveX wrapper of the GridEX 2000 grid (not to be had here). AxHost cannot
// create a handle under Mono, so this is a UserControl hosting the managed grid control of stubs/GridEX20, with the
// members the program uses. The grid calls its sink, an AxGridEXEventMulticaster, which raises the events here.
using System.ComponentModel;
using System.Windows.Forms;

namespace AxGridEX20
{
	public partial class AxGridEX : UserControl, ISupportInitialize
	{
		readonly GridEX20Control.GridEXControl grid = new GridEX20Control.GridEXControl { Dock = DockStyle.Fill };

		public AxGridEX()
		{
			grid.Sink = new AxGridEXEventMulticaster(this);
			Controls.Add(grid);
		}

		/// <summary>The ActiveX state blob of the designer; nothing reads it here.</summary>
		public AxHost.State OcxState { get; set; }
		public void BeginInit() { }
		public void EndInit() { }

		/// <summary>OLE DB connection string the grid opens (through the ADODB stand-in) on Rebind.</summary>
		public string DatabaseName { get => grid.DatabaseName; set => grid.DatabaseName = value; }
		/// <summary>SQL the grid runs on Rebind; its columns are the grid's columns, in order.</summary>
		public string RecordSource { get => grid.RecordSource; set => grid.RecordSource = value; }
		public void HoldFields() => grid.HoldFields();
		public void Rebind() => grid.Rebind();
		/// <summary>1-based position of the current row, 0 when there is none.</summary>
		public int Row { get => grid.Row; set => grid.Row = value; }
		public int RowCount => grid.RowCount;
		public GridEX20.JSRowData GetRowData(int RowIndex) => grid.GetRowData(RowIndex);
		public bool get_RowSelected(int RowIndex) => grid.get_RowSelected(RowIndex);
		public void set_RowSelected(int RowIndex, bool p) => grid.set_RowSelected(RowIndex, p);
		public GridEX20.JSSelectedItems SelectedItems => grid.SelectedItems;
		public GridEX20.JSColumns Columns => grid.Columns;

		internal __GridEX_BeforeDeleteEventHandler beforeDelete;
		/// <summary>
		/// Whether a grid let the user edit, add and delete rows was set in its OcxState, which is missing; here it does
		/// while a BeforeDelete handler is attached (the forms that handle BeforeDelete, frm_Prosedyrer and
		/// frm_VareGruppe, are the registers edited in their grid alone).
		/// </summary>
		public event __GridEX_BeforeDeleteEventHandler BeforeDelete
		{
			add { beforeDelete += value; grid.AllowEdit = beforeDelete != null; }
			remove { beforeDelete -= value; grid.AllowEdit = beforeDelete != null; }
		}
	}
}
