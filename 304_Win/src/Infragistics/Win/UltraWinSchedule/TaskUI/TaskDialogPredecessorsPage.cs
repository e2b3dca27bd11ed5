/*
 * Shows and edits the current task's predecessors in a grid, and writes the edited list back to
 * the task. InitDialog binds a DataTable built from the task's dependencies, which fires
 * InitializeLayout to set up the dropdown columns. It then saves each predecessor's row number and
 * type in initialDependencies, localizes the captions and applies the task settings. While the
 * user edits, the deactivate, close-up, change and leave handlers pass through UpdateCurrentRow to
 * one check per column. Each check fills the row's other cells and briefly adds the dependency to
 * the task, so the task model rejects conflicts. The handlers share mostRecentlyEditedCell and
 * isTaskNameDirty. UpdateTask clears the task's dependencies, rebuilds them from every grid row,
 * and restores the saved set if any row fails.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Diagnostics.CodeAnalysis;
using System.Drawing;
using System.Windows.Forms;
using Infragistics.Win.Misc;
using Infragistics.Win.UltraWinGrid;
using ColumnStyle = Infragistics.Win.UltraWinGrid.ColumnStyle;
using Infragistics.Win.UltraWinSchedule;
using System.Data;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinSchedule.TaskUI
{	
	
	#region TaskDialogPredecessorsPage class definition

	[ToolboxItem( false )]
	internal partial class TaskDialogPredecessorsPage : TaskDialogPageControl
	{
        /// <summary>
        /// Kind of grid column a cell belongs to. None (-1) is returned for a null cell or any
        /// column other than the three bound ones, and UpdateCurrentRow treats it as nothing to
        /// check.
        /// </summary>
        private enum PredecessorGridColumnType
        {
            None = -1,
            RowNumber,
            TaskName,
            TaskDependencyType
        }

        /// <summary>
        /// Cell last activated or edited. AfterCellActivate, BeforeCellDeactivate and
        /// UpdateCurrentRow set it from ActiveCell; the column checks, Error, Leave and UpdateTask
        /// read it. It stays null until a cell first activates.
        /// </summary>
        private UltraGridCell mostRecentlyEditedCell;
        /// <summary>
        /// Predecessor row number mapped to dependency type, filled in InitDialog before any edit.
        /// UpdateTask's catch block uses it to rebuild the task's dependencies.
        /// </summary>
        private Dictionary<int, TaskDependencyType> initialDependencies;
        /// <summary>
        /// True while a Task Name entry still has to be resolved to a task. CellChange and the
        /// dropdown close-up set it; ProcessInputInTaskNameColumn clears it once the name resolves.
        /// </summary>
        private bool isTaskNameDirty;

        public TaskDialogPredecessorsPage()
		{
			this.InitializeComponent();
        }

        /// <summary>
        /// Columns are found by their DataTable names, so the grid must already be bound. The
        /// captions only change the headers; code keeps looking columns up by the original names.
        /// </summary>
        private void InitializeLocalizableDialogStrings()
        {
            lblPredecessors.Text = SR.GetString( "TaskDialog_lblPredecessors" );
            gridPredecessors.DisplayLayout.Bands[ 0 ].Columns[ "Row Number" ].Header.Caption = SR.GetString( "TaskDialog_RowNumberCaption" );
            gridPredecessors.DisplayLayout.Bands[ 0 ].Columns[ "Task Name" ].Header.Caption = SR.GetString( "TaskDialog_TaskNameCaption" );
            gridPredecessors.DisplayLayout.Bands[ 0 ].Columns[ "Task Dependency Type" ].Header.Caption = SR.GetString( "TaskDialog_TaskDependencyTypeCaption" );
        }

        /// <summary>
        /// Builds one row per dependency of the task: the predecessor's row number, its name and
        /// the dependency type. A task with no dependencies gives an empty table that still has all
        /// three columns, so the grid can build its band and add-row.
        /// </summary>
        private DataTable GenerateDataTableOfPredecessors( Task task )
        {
            DataTable predecessorDataTable = new DataTable( );

            // Create columns in DataTable
            predecessorDataTable.Columns.Add( "Row Number", typeof( System.Int32 ) );
            predecessorDataTable.Columns.Add( "Task Name", typeof( System.String ) );
            predecessorDataTable.Columns.Add( "Task Dependency Type", typeof( TaskDependencyType ) );

            foreach ( TaskDependency dependency in task.Dependencies )
            {
                Task predecessorTask = dependency.Predecessor;
                predecessorDataTable.Rows.Add( predecessorTask.RowNumber, predecessorTask.Name, dependency.DependencyType );
            }

            // Marks the loaded rows as Unchanged, so the initial predecessors are not pending
            // additions in the table.
            predecessorDataTable.AcceptChanges( );

            return predecessorDataTable;
        }

        /// <summary>
        /// Registers the named value list that InitializeLayout later assigns to the Task Name
        /// column. It fills the list by walking every top-level task of the calendar.
        /// </summary>
        private void GenerateTaskNameValueList()
        {
            this.gridPredecessors.DisplayLayout.ValueLists.Add( "TaskNameValueList" );
            foreach ( Task task in this.CurrentTask.CalendarInfo.Tasks )
            {
                AddTaskNameToValueList( task );
            }
        }

        /// <summary>
        /// Adds the task's name when three things hold: the task is not the current task, it is in
        /// the same project, and it does not already list the current task as a predecessor. In all
        /// cases it then recurses into the child tasks. A child is therefore offered even when its
        /// parent was excluded, for example when the parent is the current task itself.
        /// </summary>
        private void AddTaskNameToValueList( Task task )
        {
            string taskName = task.Name;
            if ( !( task.Equals( this.CurrentTask ) ) && task.Project.Equals( this.CurrentTask.Project ) )
            {
                // Stays true unless the visited task already has the current task as a
                // predecessor. Offering such a task would make the two tasks depend on each other.
                bool alreadyExistingDependency = true;

                foreach ( TaskDependency dependency in task.Dependencies )
                {
                    if ( dependency.Predecessor.Equals( this.CurrentTask ) )
                    {
                        // The currently visited task depends on the current task, so we cannot add the visited task to the current task's predecessors
                        alreadyExistingDependency = false;
                        break;
                    }
                }

                if ( alreadyExistingDependency )
                    this.gridPredecessors.DisplayLayout.ValueLists[ "TaskNameValueList" ].ValueListItems.Add( taskName );
            }

            // We should only recurse into the child tasks if there are child tasks.
            if ( task.Tasks.Count > 0 )
            {
                // Depth-first walk: a parent's name is added before its children's names, so the
                // dropdown follows the task hierarchy order.
                foreach ( Task presentTask in task.Tasks )
                {
                    AddTaskNameToValueList( presentTask );
                }
            }
        }

        /// <summary>
        /// Handles the Row Number column. Empty text deletes the row without a prompt. Otherwise
        /// Value is cast to int and looked up in the project. Returns false when no task has that
        /// number or the task model throws. BeforeCellDeactivate then cancels leaving the cell.
        /// Unlike the Task Name check, a failure here keeps the row.
        /// </summary>
        private bool ProcessInputInRowNumberColumn()
        {
            if ( this.mostRecentlyEditedCell.Text == string.Empty )
            {
                this.mostRecentlyEditedCell.Row.Delete( false );
            }
            else
            {
                // Check RowNumber entered
                Task taskWithID = this.Project.TaskFromRowNumber( ( int )this.mostRecentlyEditedCell.Value );
                UltraGridRow row = this.mostRecentlyEditedCell.Row;
                if ( taskWithID != null )
                {                    
                    try
                    {
                        // We perform these operations in a try-catch block to perform dependency checking and to catch invalid action exceptions
                
                        // Add the new dependency to the task's predecessor collection if not already present
                        // (this helps us to perform client-side dependency checking)
                        bool addedForCheck = !( this.CurrentTask.Dependencies.Contains( taskWithID ) );
                        // The temporary entry is only added, and later only removed, when the task
                        // was not already a predecessor. This way the check never drops one of the
                        // task's real dependencies.
                        if ( addedForCheck )
                            this.CurrentTask.Dependencies.Add( taskWithID, TaskDependencyType.FinishToStart );

                        // Keeps the row consistent: the name always matches the number, and the
                        // type goes back to FinishToStart even if the row had another type.
                        // Entering 5 where task 5 is named Design gives the row (5, Design,
                        // FinishToStart).
                        row.Cells[ "Task Name" ].Value = taskWithID.Name;
                        row.Cells[ "Task Dependency Type" ].Value = TaskDependencyType.FinishToStart;

                        // We need to remove the dependency we just added (we'll add it back later)
                        // (we cannot simply wait until the operation is valid, since it might be a dependency conflict instead of a dependency)
                        if ( addedForCheck && this.CurrentTask.Dependencies.Contains( taskWithID ) )
                            this.CurrentTask.Dependencies.Remove( taskWithID );
                    }
                    catch( Exception exception )
                    {                        
                        // Shows the task model's own message, for example a dependency conflict
                        // raised by the Add above.
                        this.ShowError( exception.Message ); 
                        return false;
                    }
                }
                else
                {   
                    // The number entered matches no task in the project.
                    this.ShowError( SR.GetString( "TaskDialog_InvalidRowNumberError" ) );
                    return false;
                }
            }
            
            return true;
        }

        /// <summary>
        /// Handles the Task Name column. Empty text deletes the row. A non-empty name is only
        /// resolved when isTaskNameDirty is set; otherwise the cell passes unchanged. The lookup
        /// uses the cell's display Text. On a model exception the whole row is deleted and false is
        /// returned.
        /// </summary>
        private bool ProcessInputInTaskNameColumn()
        {
            if ( this.mostRecentlyEditedCell.Text == string.Empty )
            {
                this.mostRecentlyEditedCell.Row.Delete( false );
            }
            else if ( this.isTaskNameDirty )
            {                
                Task taskWithName = this.Project.TaskFromName( this.mostRecentlyEditedCell.Text );                
                UltraGridRow row = this.mostRecentlyEditedCell.Row;
                if ( taskWithName != null )
                {
                    try
                    {
                        // We perform these operations in a try-catch block to perform dependency checking and to catch invalid action exceptions

                        // Add the new dependency to the task's predecessor collection if not already present
                        // (this helps us to perform client-side dependency checking)
                        bool addedForCheck = !( this.CurrentTask.Dependencies.Contains( taskWithName ) );
                        if ( addedForCheck )
                            this.CurrentTask.Dependencies.Add( taskWithName, TaskDependencyType.FinishToStart );                        

                        // Fills the row number from the resolved task and resets the type to
                        // FinishToStart, the same as the Row Number path.
                        row.Cells[ "Row Number" ].Value = taskWithName.RowNumber;
                        row.Cells[ "Task Dependency Type" ].Value = TaskDependencyType.FinishToStart;
                        // Cleared here so that deactivating the same unchanged cell later does not
                        // repeat the lookup and the temporary add.
                        this.isTaskNameDirty = false;

                        // We need to remove the dependency we just added (we'll add it back later)
                        // (we cannot simply wait until the operation is valid, since it might be a dependency conflict instead of a dependency)
                        if ( addedForCheck && this.CurrentTask.Dependencies.Contains( taskWithName ) )
                            this.CurrentTask.Dependencies.Remove( taskWithName );
                    }
                    catch( Exception exception )
                    {                        
                        this.ShowError( exception.Message );
                        // The flag is set again and the rejected row is removed, so the
                        // conflicting predecessor does not stay in the grid.
                        this.isTaskNameDirty = true;
                        row.Delete( false );
                        return false;
                    }
                }
                else
                {    
                    // No task in the project has this name.
                    this.ShowError( SR.GetString( "TaskDialog_InvalidTaskNameError" ) );
                    return false;
                }
            }
       
            return true;
        }

        /// <summary>
        /// Only checks when the dialog edits an existing summary task. New tasks, where
        /// ExistingTask is null, and non-summary tasks accept any type. The cell text is converted
        /// back to the enum through the column's value list. Any exception from that lookup or cast
        /// is swallowed, and the method returns true. With showErrorMessage false, the caller
        /// reports the failure itself, as UpdateTask does.
        /// </summary>
        private bool ProcessInputInTaskDependencyTypeColumn( bool showErrorMessage )
        {
            // Validation for summary tasks
            Task existingTask = this.TaskDialog.ExistingTask;
            bool alreadyASummary = ( ( existingTask == null ) ? false : existingTask.IsSummary );
            if ( alreadyASummary )
            {
                int index = -1;
                try
                {
                    TaskDependencyType dependencyType = ( TaskDependencyType )this.mostRecentlyEditedCell.Column.ValueList.GetValue( this.mostRecentlyEditedCell.Text, ref index );
                    TaskDependencyException exception = null;
                    if ( alreadyASummary && !( Task.IsValidForSummary( dependencyType ) ) )
                        exception = TaskDependencyException.CreateInstance_InvalidForSummary( this.TaskDialog.ExistingTask, dependencyType );

                    if ( exception != null )
                    {
                        if ( showErrorMessage )
                            this.ShowError( exception.Message );
                        return false;
                    }
                }
                catch ( Exception ) { }
            }
            
            return true;
        }

        /// <summary>
        /// Compares the cell's column with the band-0 columns found by their DataTable names. A
        /// null cell or any other column gives None.
        /// </summary>
        private PredecessorGridColumnType GetPredecessorGridColumnTypeForCell(UltraGridCell cell)
        {
            if ( cell != null )
            {
                if ( cell.Column.Equals( this.gridPredecessors.DisplayLayout.Bands[ 0 ].Columns[ "Row Number" ] ) )
                    return PredecessorGridColumnType.RowNumber;
                else if ( cell.Column.Equals( this.gridPredecessors.DisplayLayout.Bands[ 0 ].Columns[ "Task Name" ] ) )
                    return PredecessorGridColumnType.TaskName;
                else if ( cell.Column.Equals( this.gridPredecessors.DisplayLayout.Bands[ 0 ].Columns[ "Task Dependency Type" ] ) )
                    return PredecessorGridColumnType.TaskDependencyType;
            }

            return PredecessorGridColumnType.None;
        }

        /// <summary>
        /// Undoes the NoEdit lock that AfterCellActivate puts on the type cell of an empty row. Any
        /// other activation is left alone.
        /// </summary>
        private void EnableTaskDependencyTypeColumn()
        {
            UltraGridRow row = this.mostRecentlyEditedCell.Row;
            UltraGridColumn column = row.Band.Columns[ "Task Dependency Type" ];

            if ( row.Cells[ column ].Activation == Activation.NoEdit )
                row.Cells[ column ].Activation = Activation.AllowEdit;
        }

        /// <summary>
        /// Reads ActiveCell into the shared field again, then runs the check for its column. A cell
        /// in no known column returns true. BeforeCellDeactivate uses a false result to cancel;
        /// CellChange and AfterCellListCloseUp ignore it.
        /// </summary>
        private bool UpdateCurrentRow()
        {
            bool result = true;

            this.mostRecentlyEditedCell = this.gridPredecessors.ActiveCell;
            switch ( this.GetPredecessorGridColumnTypeForCell( this.mostRecentlyEditedCell ) )
            {	
                #region Row Number
                
		        case PredecessorGridColumnType.RowNumber:
                    result = this.ProcessInputInRowNumberColumn();
                    break;
                #endregion // Row Number
                #region Task Name
                
                case PredecessorGridColumnType.TaskName:
                    result = this.ProcessInputInTaskNameColumn();
                    break;
                #endregion // Task Name
                #region Task Dependency Type

                case PredecessorGridColumnType.TaskDependencyType:
                    result = this.ProcessInputInTaskDependencyTypeColumn( true );
                    break;
                #endregion // Task Dependency Type	            
            }

            return result;
        }

        /// <summary>
        /// Applies the task settings. When they are disabled, the whole grid is disabled. Otherwise
        /// the activation for PredecessorDependencies decides: Disabled blocks updates and new
        /// rows, ActivateOnly also turns off cell selection, NoEdit disables the grid, and
        /// AllowEdit keeps the defaults. InitDialog calls this after binding, so these Override
        /// values replace the AllowUpdate and AllowAddNew set earlier.
        /// </summary>
        private void InitializePropertiesOfChildControls()
        {
            if ( !this.IsTaskSettingsEnabled )
            {
                this.gridPredecessors.Enabled = false;
            }
            else
            {                
                switch ( this.CurrentTaskResolvedTaskSettings.GetCellActivation( TaskField.PredecessorDependencies ) )
                {
                    case Activation.Disabled:                        
                        {                            
                            this.gridPredecessors.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False;
                            this.gridPredecessors.DisplayLayout.Override.AllowAddNew = AllowAddNew.No;
                        }
                        break;
                    case Activation.ActivateOnly:                        
                        {                            
                            this.gridPredecessors.DisplayLayout.Override.AllowUpdate = DefaultableBoolean.False;
                            this.gridPredecessors.DisplayLayout.Override.AllowAddNew = AllowAddNew.No;
                            this.gridPredecessors.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None;
                        }
                        break;
                    case Activation.NoEdit:
                        this.gridPredecessors.Enabled = false;
                        break;
                }
            }

            // Set the width of the predecessors label to the width of its text 
            // (plus a margin of a trifle on either side)
            int margin = ((int)(3 * 1));
            // Width becomes the measured text width plus three margins. With the margin of 3, text
            // measuring 70 pixels gives a label 79 pixels wide.
            Size labelSize = TextRenderer.MeasureText( this.lblPredecessors.Text, this.lblPredecessors.Font );
            this.lblPredecessors.Size = new Size( labelSize.Width + ( 3 * margin ), labelSize.Height );
        }
        
        #region UltraGridControl related functions ( Event Handlers, data binding config.)
        /// <summary>
        /// Runs when the grid lays out the bound table. The type column becomes a dropdown list
        /// over Task's predecessor-dependency value list and cannot be null. The Task Name column
        /// becomes a dropdown list over the names collected by GenerateTaskNameValueList, with
        /// suggest-style autocomplete.
        /// </summary>
        private void gridPredecessors_InitializeLayout(object sender, InitializeLayoutEventArgs e)
        {
            // We need to set properties such as Dropdown and DropdownList only for the Dependency Type column
            e.Layout.Bands[0].Columns["Task Dependency Type"].Style = ColumnStyle.DropDownList;
            e.Layout.Bands[0].Columns["Task Dependency Type"].Nullable = Infragistics.Win.UltraWinGrid.Nullable.Disallow;
            e.Layout.Bands[0].Columns[ "Task Dependency Type" ].ValueList = (Infragistics.Win.IValueList)Task.GetValueList( TaskPropertyIds.PredecessorDependency );

            this.GenerateTaskNameValueList();
            e.Layout.Bands[0].Columns["Task Name"].Style = ColumnStyle.DropDownList;
            e.Layout.Bands[0].Columns["Task Name"].ValueList = (Infragistics.Win.IValueList)e.Layout.ValueLists[ "TaskNameValueList" ];
            e.Layout.Bands[0].Columns["Task Name"].AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest;
            e.Layout.Override.AllowUpdate = DefaultableBoolean.True;
        }

        /// <summary>
        /// Checks the cell before focus moves off it. If the check fails, leaving is cancelled and
        /// the cell re-enters edit mode, so the user must fix or clear the entry.
        /// </summary>
        private void gridPredecessors_BeforeCellDeactivate(object sender, CancelEventArgs e)
        {
            this.mostRecentlyEditedCell = this.gridPredecessors.ActiveCell;

            // Certain operations (like deleting a row or committing a new value) are not required for Task Name
            // Those should only be done if the name entered is different from the Task Name associated with the RowNumber cell
            if ( GetPredecessorGridColumnTypeForCell( this.mostRecentlyEditedCell ) == PredecessorGridColumnType.TaskName )
            {
                UltraGridRow row = this.mostRecentlyEditedCell.Row;
                // An empty string here means the row has no row number yet, so the name has to be
                // checked.
                if ( ( !string.IsNullOrEmpty( row.Cells[ "Row Number" ].Value.ToString( ) ) ) )
                {
                    Task task = this.Project.TaskFromRowNumber( ( int )row.Cells[ "Row Number" ].Value );
                    // The name already matches the task the row number points to. Nothing has
                    // changed, so the check, with its temporary add and possible row deletion, is
                    // skipped.
                    if ( ( task != null ) && task.Name.Equals( this.mostRecentlyEditedCell.Value.ToString( ) ) )
                        return;
                }
            }

            if ( !( this.UpdateCurrentRow( ) ) )
            {
                e.Cancel = true;
                if ( this.mostRecentlyEditedCell != null )
                {
                    this.mostRecentlyEditedCell.EnterEditMode( );
                }
            }
        }        

        /// <summary>
        /// Replaces the grid's own data-error dialog, for example for a value that cannot be
        /// converted to the column type, with a message for the column of the last edited cell. For
        /// None the message stays empty, but ShowError is still called.
        /// </summary>
        private void gridPredecessors_Error( object sender, ErrorEventArgs e )
        {
            PredecessorGridColumnType columnType = this.GetPredecessorGridColumnTypeForCell( this.mostRecentlyEditedCell );
            string errorMessage = string.Empty;
            switch ( columnType )
            {
                case PredecessorGridColumnType.TaskName:
                    errorMessage = SR.GetString( "TaskDialog_InvalidTaskNameError" );
                    break;
                case PredecessorGridColumnType.RowNumber:
                    errorMessage = SR.GetString( "TaskDialog_InvalidRowNumberError" );
                    break;
                case PredecessorGridColumnType.TaskDependencyType:
                    errorMessage = SR.GetString( "TaskDialog_InvalidTaskDependencyTypeError" );
                    break;
            }
            this.ShowError( errorMessage );

            // Suppress the default error message
            e.Cancel = true;
        }

        /// <summary>
        /// Picking a name from the dropdown marks it dirty and checks it at once, instead of
        /// waiting for the cell to lose focus. The column test uses the shared field, not e.Cell,
        /// and the check's result is ignored.
        /// </summary>
        private void gridPredecessors_AfterCellListCloseUp( object sender, CellEventArgs e )
        {
            // If a cell that is valid (valuelist values only), is entered, then commit the new value
            if ( GetPredecessorGridColumnTypeForCell( this.mostRecentlyEditedCell ) == PredecessorGridColumnType.TaskName )
            {
                this.isTaskNameDirty = true;
                this.UpdateCurrentRow();
            }
        }

        private void gridPredecessors_AfterCellActivate( object sender, System.EventArgs e )
        {
            // There are certain columns here that should behave differently when edited
            // ( For example, when the task dependency column is being edited for a new row,
            // we do not want the user to enter into the edit mode until the Task Name or RowNumber columns are entered )
            this.mostRecentlyEditedCell = this.gridPredecessors.ActiveCell;
            // AfterCellActivate has just set the shared field, so the column kind is that of the
            // newly active cell.
            PredecessorGridColumnType columnType = GetPredecessorGridColumnTypeForCell( this.mostRecentlyEditedCell );
            switch ( columnType )
            {
                case PredecessorGridColumnType.TaskDependencyType:
                    {
                        UltraGridRow row = this.mostRecentlyEditedCell.Row;

                        UltraGridColumn rowNumberColumn = row.Band.Columns[ "Row Number" ];
                        UltraGridColumn taskNameColumn = row.Band.Columns[ "Task Name" ];

                        // Do not allow the user to edit task dependency type unless the user has entered a row number or task name
                        if ( row.GetCellText( rowNumberColumn ).Equals( string.Empty )
                            && row.GetCellText( taskNameColumn ).Equals( string.Empty ) )
                        {
                            // Locks the type cell while both the number and the name are empty.
                            // EnableTaskDependencyTypeColumn unlocks it once either of the other
                            // two cells is activated.
                            this.mostRecentlyEditedCell.Activation = Activation.NoEdit;
                        }
                    }
                    break;
                case PredecessorGridColumnType.TaskName:
                    // Unlocks the type cell of this row when the user moves to the name cell.
                    this.EnableTaskDependencyTypeColumn();                    
                    break;
                case PredecessorGridColumnType.RowNumber:
                    // Unlocks the type cell of this row when the user moves to the row number
                    // cell.
                    this.EnableTaskDependencyTypeColumn();                    
                    break;
            }
        }

        /// <summary>
        /// Typing in Task Name only sets the dirty flag, and the check waits for deactivate or
        /// close-up. A type change is checked at once against the summary rule. Row Number changes
        /// are not handled here.
        /// </summary>
        private void gridPredecessors_CellChange( object sender, CellEventArgs e )
        {
            PredecessorGridColumnType columnType = this.GetPredecessorGridColumnTypeForCell( this.gridPredecessors.ActiveCell );
            if ( columnType == PredecessorGridColumnType.TaskName )
            {
                if ( !( this.isTaskNameDirty ) )
                {                
                    this.isTaskNameDirty = true;
                }                
            }
            else if ( columnType == PredecessorGridColumnType.TaskDependencyType )
                this.UpdateCurrentRow( );
        }

        /// <summary>
        /// When focus leaves the grid, the last edited cell is checked again, for the row number
        /// and name columns only. If the row number text is not an integer, int.Parse throws; the
        /// entry is marked invalid without a message. Any invalid entry sends focus back and
        /// reopens the cell for editing.
        /// </summary>
        private void gridPredecessors_Leave( object sender, EventArgs e )
        {
            bool validEntry = true;
            // A null or empty cell is left alone, because the column checks delete such rows.
            if ( this.mostRecentlyEditedCell != null && this.mostRecentlyEditedCell.Value != null &&
                this.mostRecentlyEditedCell.Text != string.Empty )
            {
                PredecessorGridColumnType columnType = this.GetPredecessorGridColumnTypeForCell( this.mostRecentlyEditedCell );
                if ( columnType == PredecessorGridColumnType.RowNumber )
                {
                    try
                    {
                        if ( this.Project.TaskFromRowNumber( int.Parse( this.mostRecentlyEditedCell.Text ) ) == null )
                        {
                            validEntry = false;
                            this.ShowError( SR.GetString( "TaskDialog_InvalidRowNumberError" ) );
                        }
                    }
                    catch ( Exception )
                    {
                        validEntry = false;
                    }
                }
                else if ( columnType == PredecessorGridColumnType.TaskName && 
                          this.Project.TaskFromName( this.mostRecentlyEditedCell.Text ) == null )
                {
                    validEntry = false;
                    this.ShowError( SR.GetString( "TaskDialog_InvalidTaskNameError" ) );                    
                }
            }

            if ( !validEntry )
            {
                ( ( UltraGrid )sender ).Focus();
                // The null check above guarantees that validEntry can only be false when this cell
                // exists.
                this.mostRecentlyEditedCell.EnterEditMode();
            }
        }
        #endregion
       
        #region TaskDialogPageControl Overridden functions


        /// <summary>
        /// The order matters: binding the table fires InitializeLayout, the columns must exist
        /// before the captions are localized, and the settings must come after the add-row setting
        /// so that they can override it.
        /// </summary>
        internal override void InitDialog( TaskDialog dialog )
        {
            // Initialize general properties of the TaskDialog ( maintained in the TaskDialogPageControl )
            base.InitDialog( dialog );

            Task task = dialog.CurrentTask;
            CalendarInfo calInfo = dialog.CalendarInfo;

            // Fill predecessor grid
            this.gridPredecessors.DataSource = this.GenerateDataTableOfPredecessors( task );

			// A fixed add-row at the top is where new predecessors are entered.
			// InitializePropertiesOfChildControls may turn it off afterwards.
			this.gridPredecessors.DisplayLayout.Override.AllowAddNew = AllowAddNew.FixedAddRowOnTop;

            // Store copy of predecessors in case we need to revert changes
            this.initialDependencies = new Dictionary<int, TaskDependencyType>( );
            // Resets the dirty flag so a name left pending from an earlier use of the page is not
            // carried over.
            this.isTaskNameDirty = false;
            // The snapshot is keyed by the predecessor's row number, so restoring it depends on
            // those numbers still resolving to tasks.
            foreach ( TaskDependency dependency in this.CurrentTask.Dependencies )
                this.initialDependencies.Add( dependency.Predecessor.RowNumber, dependency.DependencyType );

            this.InitializeLocalizableDialogStrings();

            this.InitializePropertiesOfChildControls();
        }

        /// <summary>
        /// Commits the grid to the task in two phases. First it checks the last edited cell and
        /// returns false with an exception, the cell back in edit mode, before touching the task.
        /// Then it clears the task's dependencies and adds one per grid row. Any failure there
        /// restores the saved set. Returns true only if every row was added.
        /// </summary>
        internal override bool UpdateTask( out Exception exception )
        {
            #region Update UltraGridCells

            exception = null;

            if ( this.mostRecentlyEditedCell != null )
            {
                PredecessorGridColumnType columnType = this.GetPredecessorGridColumnTypeForCell( this.mostRecentlyEditedCell );

                // It is better to perform a check for a valid row number or a valid task name value here,
                // than waiting for an exception while trying to add it to the dependencies list
                // This is because an exception in this context will revert the changes for all the other tasks                                                
                if ( this.mostRecentlyEditedCell.Value != null && this.mostRecentlyEditedCell.Value.ToString() != string.Empty )
                {
                    // Casts Value to int. The lookup only rejects numbers that match no task.
                    if ( columnType == PredecessorGridColumnType.RowNumber && 
                            this.Project.TaskFromRowNumber( ( int )this.mostRecentlyEditedCell.Value ) == null )
                    {
                        exception = new InvalidOperationException( SR.GetString( "TaskDialog_InvalidRowNumberError" ) );
                        
                        this.mostRecentlyEditedCell.EnterEditMode();
                        return false;
                    }
                    else if ( columnType == PredecessorGridColumnType.TaskName )
                    {
                        Task taskWithName = this.Project.TaskFromName( this.mostRecentlyEditedCell.Value.ToString() );
                        if ( taskWithName == null )
                        {
                            exception = new InvalidOperationException( SR.GetString( "TaskDialog_InvalidTaskNameError" ) );
                            this.mostRecentlyEditedCell.EnterEditMode();
                            return false;
                        }
                        else 
                        {
                            UltraGridRow row = this.mostRecentlyEditedCell.Row;
                            bool testRowNumbers = true;
                            // If the row number already points to a task with this name, it is
                            // kept. Otherwise it is overwritten with the named task's number,
                            // because the rebuild loop prefers the number over the name.
                            if ( !( string.IsNullOrEmpty( row.Cells[ "Row Number" ].Value.ToString( ) ) ) )
                            {
                                Task task = this.Project.TaskFromRowNumber( ( int )row.Cells[ "Row Number" ].Value );
                                if ( ( task != null ) && task.Name.Equals( this.mostRecentlyEditedCell.Value.ToString( ) ) )
                                    testRowNumbers = false;
                            }

                            if ( testRowNumbers )
                                this.mostRecentlyEditedCell.Row.Cells[ "Row Number" ].Value = taskWithName.RowNumber;
                        }
                    }                    
                    
                    // Check dependency type here instead of while committing the value to the dependencies list (see comment above)
                    if ( columnType == PredecessorGridColumnType.TaskDependencyType )
                    {
                        // Passes false so that no message box appears here. The failure is
                        // returned through exception instead.
                        if ( !( this.ProcessInputInTaskDependencyTypeColumn( false ) ) )
                        {
                            // Cannot use a dependency type value invalid for a summary task on a summary
                            exception = new InvalidOperationException( SR.GetString( "TaskDialog_InvalidTaskDependencyTypeError" ) );
                            this.mostRecentlyEditedCell.EnterEditMode( );
                            return false;
                        }
                    }
                }

                // Check if the user entered predecessor information
                // If not, delete the row
                UltraGridRow row2 = this.mostRecentlyEditedCell.Row;
                // A cell holding an empty value means the user cleared the entry, so its row is
                // dropped before the rebuild.
                if ( this.mostRecentlyEditedCell.Value != null && this.mostRecentlyEditedCell.Value.ToString() == string.Empty )
                    row2.Delete( false );
            }
            
            // Clear the initial dependencies for the current task
            // (we just stored a copy in case we need to revert changes due to exceptions)
            this.CurrentTask.Dependencies.Clear();

            // Go through each row and add the dependency to the current task's dependency list
            try
            {
                // Every grid row becomes one dependency. An unknown or missing number and name
                // both lead to a throw, which sends control to the restore block.
                foreach ( UltraGridRow row in this.gridPredecessors.Rows )
                {
                    Task dependencyTaskByRowNumber = null;
                    Task dependencyTaskByName = null;
                    // Used when the type cell is empty or its value cannot be cast to the enum.
                    TaskDependencyType depType = TaskDependencyType.FinishToStart;

                    // The row number is read from Value, while the name below is read from the
                    // display Text.
                    if ( row.Cells[ "Row Number" ].Value.ToString() != string.Empty )                    
                        dependencyTaskByRowNumber = ( Task )this.Project.TaskFromRowNumber( ( int )row.Cells[ "Row Number" ].Value );

                    if ( row.Cells[ "Task Name" ].Text != string.Empty )
                        dependencyTaskByName = ( Task )this.Project.TaskFromName( row.Cells[ "Task Name" ].Text );

                    if ( row.Cells[ "Task Dependency Type" ].Value.ToString() != string.Empty )
                    {
                        try
                        {
                            depType = ( TaskDependencyType )row.Cells[ "Task Dependency Type" ].Value;
                        }
                        catch ( Exception ) { }
                    }

                    // The row number wins over the name. A row (4, Build) adds task 4 even if
                    // Build names another task.
                    if ( dependencyTaskByRowNumber != null )
                        this.CurrentTask.Dependencies.Add( dependencyTaskByRowNumber, depType );
                    else if ( dependencyTaskByName != null )
                        this.CurrentTask.Dependencies.Add( dependencyTaskByName, depType );
                    else
                        throw new InvalidOperationException( SR.GetString( "TaskDialog_InvalidTaskNameOrRowNumber" ) );
                }
            }
            catch ( Exception e )
            {
                // If exception is thrown here, add back the initial dependencies (we stored a copy of them before clearing the dependencies)
                this.CurrentTask.Dependencies.Clear();
                // Each saved row number is looked up again in the project and added back with its
                // saved type.
                foreach ( int rowNumber in this.initialDependencies.Keys )
                {
                    Task taskWithDependencyToReAdd = this.Project.TaskFromRowNumber( rowNumber );
                    this.CurrentTask.Dependencies.Add( taskWithDependencyToReAdd, this.initialDependencies[ rowNumber ] );
                }
                // The cell only re-enters edit mode when the grid allows it, for example not after
                // its row was deleted.
                if ( this.mostRecentlyEditedCell != null && this.mostRecentlyEditedCell.CanEnterEditMode )
                    this.mostRecentlyEditedCell.EnterEditMode();

                exception = e;
                return false;
            }
            #endregion // Update UltraGridCells
            // All rows were added, so the task now holds exactly the grid's predecessors.
            return true;
        }
        #endregion        
    }
	#endregion //TaskDialogPredecessorsPage class definition 
}
