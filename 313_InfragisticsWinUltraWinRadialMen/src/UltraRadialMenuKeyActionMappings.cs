/*
 * Holds the radial menu's keyboard mappings. Each mapping pairs a key with an action and lists the
 * menu states and modifier keys that must be present or must be absent. LoadDefaultMappings fills
 * the collection from a built-in table. The typed indexer, GetEnumerator and CopyTo each call
 * VerifyMappingsAreLoaded before they touch the list. CreateActionStateMappingsCollection supplies
 * a separate table that ties some actions to numeric state values, and the nested enumerator casts
 * each item to the mapping type.
 */
using System;
using System.Collections.Generic;
using System.Collections;
using System.Windows.Forms;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinRadialMenu
{
    /// <summary>
    /// A collection of <see cref="UltraRadialMenuKeyActionMapping"/> objects.
    /// </summary>
    public  class UltraRadialMenuKeyActionMappings : KeyActionMappingsBase
    {

        #region Constructor
        /// <summary>
        /// Initializes a new instance of <see cref="UltraRadialMenuKeyActionMappings"/> class.
        /// </summary>
        public UltraRadialMenuKeyActionMappings( )
            : base( 50 )
        {
        }

        #endregion Constructor

        #region LoadDefaultMappings

        /// <summary>
        /// Loads the key action mappings as they are by default.
        /// </summary>
        public override void LoadDefaultMappings()
        {
            // Each row reads key, action, states that block it, states it needs, modifiers that
            // block it, and modifiers it needs. Every default row blocks Alt, Ctrl and Shift and
            // needs none, so only the bare key fires it. Rows that share a key are kept apart by
            // states: Up gives NextItem unless NumericGaugeTool is set, and IncrementNumericGauge
            // only when it is set. Enter and Space click the current item when ActiveTool is set
            // and toggle expansion when CenterButtonActive is set without CanNavigateBack. They
            // navigate back when CenterButtonActive and CanNavigateBack are both listed as
            // required.
            UltraRadialMenuKeyActionMapping [] defaultMappings = new UltraRadialMenuKeyActionMapping[]
            {
                 new UltraRadialMenuKeyActionMapping(Keys.Up, UltraRadialMenuAction.NextItem
                     , UltraRadialMenuStates.NumericGaugeTool, UltraRadialMenuStates.None
                     , SpecialKeys.Alt | SpecialKeys.Ctrl | SpecialKeys.Shift, SpecialKeys.None)
                ,new UltraRadialMenuKeyActionMapping(Keys.Down, UltraRadialMenuAction.PreviousItem
                     , UltraRadialMenuStates.NumericGaugeTool, UltraRadialMenuStates.None
                     , SpecialKeys.Alt | SpecialKeys.Ctrl | SpecialKeys.Shift, SpecialKeys.None)
                ,new UltraRadialMenuKeyActionMapping(Keys.Up, UltraRadialMenuAction.IncrementNumericGauge
                     , UltraRadialMenuStates.None, UltraRadialMenuStates.NumericGaugeTool 
                     , SpecialKeys.Alt | SpecialKeys.Ctrl | SpecialKeys.Shift, SpecialKeys.None)
                ,new UltraRadialMenuKeyActionMapping(Keys.Down, UltraRadialMenuAction.DecrementNumericGauge
                     , UltraRadialMenuStates.None, UltraRadialMenuStates.NumericGaugeTool
                     , SpecialKeys.Alt | SpecialKeys.Ctrl | SpecialKeys.Shift, SpecialKeys.None)
                
                ,new UltraRadialMenuKeyActionMapping(Keys.Enter, UltraRadialMenuAction.ClickCurrentItem
                     , UltraRadialMenuStates.None, UltraRadialMenuStates.ActiveTool
                     , SpecialKeys.Alt | SpecialKeys.Ctrl | SpecialKeys.Shift, SpecialKeys.None)
                ,new UltraRadialMenuKeyActionMapping(Keys.Space, UltraRadialMenuAction.ClickCurrentItem
                     , UltraRadialMenuStates.None, UltraRadialMenuStates.ActiveTool
                     , SpecialKeys.Alt | SpecialKeys.Ctrl | SpecialKeys.Shift, SpecialKeys.None)

                ,new UltraRadialMenuKeyActionMapping(Keys.Right, UltraRadialMenuAction.DrillDown
                     , UltraRadialMenuStates.None, UltraRadialMenuStates.CanDrillDown
                     , SpecialKeys.Alt | SpecialKeys.Ctrl | SpecialKeys.Shift, SpecialKeys.None)


                ,new UltraRadialMenuKeyActionMapping(Keys.Left, UltraRadialMenuAction.NavigateBack
                     , UltraRadialMenuStates.ListTool, UltraRadialMenuStates.CanNavigateBack
                     , SpecialKeys.Alt | SpecialKeys.Ctrl | SpecialKeys.Shift, SpecialKeys.None)

                ,new UltraRadialMenuKeyActionMapping(Keys.Left, UltraRadialMenuAction.Collapse
                     , UltraRadialMenuStates.CanNavigateBack, UltraRadialMenuStates.Expanded
                     , SpecialKeys.Alt | SpecialKeys.Ctrl | SpecialKeys.Shift, SpecialKeys.None)
                
                    
                ,new UltraRadialMenuKeyActionMapping(Keys.Escape, UltraRadialMenuAction.NavigateBack
                     , UltraRadialMenuStates.None, UltraRadialMenuStates.CanNavigateBack
                     , SpecialKeys.Alt | SpecialKeys.Ctrl | SpecialKeys.Shift, SpecialKeys.None)
                ,new UltraRadialMenuKeyActionMapping(Keys.Escape, UltraRadialMenuAction.Collapse
                     , UltraRadialMenuStates.CanNavigateBack, UltraRadialMenuStates.Expanded
                     , SpecialKeys.Alt | SpecialKeys.Ctrl | SpecialKeys.Shift, SpecialKeys.None)
                ,new UltraRadialMenuKeyActionMapping(Keys.Escape, UltraRadialMenuAction.Close
                     , UltraRadialMenuStates.Expanded, UltraRadialMenuStates.None
                     , SpecialKeys.Alt | SpecialKeys.Ctrl | SpecialKeys.Shift, SpecialKeys.None)
                    
                ,new UltraRadialMenuKeyActionMapping(Keys.Enter, UltraRadialMenuAction.ToggleExpansion
                     , UltraRadialMenuStates.CanNavigateBack, UltraRadialMenuStates.CenterButtonActive
                     , SpecialKeys.Alt | SpecialKeys.Ctrl | SpecialKeys.Shift, SpecialKeys.None)
                ,new UltraRadialMenuKeyActionMapping(Keys.Space, UltraRadialMenuAction.ToggleExpansion
                     , UltraRadialMenuStates.CanNavigateBack, UltraRadialMenuStates.CenterButtonActive
                     , SpecialKeys.Alt | SpecialKeys.Ctrl | SpecialKeys.Shift, SpecialKeys.None)


                ,new UltraRadialMenuKeyActionMapping(Keys.Enter, UltraRadialMenuAction.NavigateBack
                     , UltraRadialMenuStates.None, UltraRadialMenuStates.CenterButtonActive | UltraRadialMenuStates.CanNavigateBack
                     , SpecialKeys.Alt | SpecialKeys.Ctrl | SpecialKeys.Shift, SpecialKeys.None)
                ,new UltraRadialMenuKeyActionMapping(Keys.Space, UltraRadialMenuAction.NavigateBack
                     , UltraRadialMenuStates.None, UltraRadialMenuStates.CenterButtonActive | UltraRadialMenuStates.CanNavigateBack
                     , SpecialKeys.Alt | SpecialKeys.Ctrl | SpecialKeys.Shift, SpecialKeys.None)
                    
                    
            };
         
            // For Escape, NavigateBack needs CanNavigateBack, Collapse needs Expanded but is
            // blocked by CanNavigateBack, and Close is blocked by Expanded. Left repeats the first
            // two of these, except that its NavigateBack row is also blocked by ListTool. Rows are
            // added in the order of the table above.
            for ( int i = 0; i < defaultMappings.Length; i++ )
            {
                this.Add( defaultMappings[i] );
            }
        }

        #endregion LoadDefaultMappings

        #region Indexer

        /// <summary>
        /// The UltraRadialMenuKeyActionMapping at the specifed index.
        /// </summary>
        public UltraRadialMenuKeyActionMapping this[int index]
        {
            get
            { 
                // Every typed accessor checks the loaded state of the mappings before reading or
                // writing the underlying list.
                VerifyMappingsAreLoaded();
                // The item is cast with as, so an entry of another type comes back as null rather
                // than throwing.
                return this.GetItem(index) as UltraRadialMenuKeyActionMapping;
            }
            set
            {
                VerifyMappingsAreLoaded();
                // Assigning replaces the entry at index directly in the underlying List.
                this.List[index] = value;
            }
        }

        #endregion Indexer

        #region GetEnumerator

        /// <summary>
        /// Creates an enumerator for the UltraRadialMenuKeyActionMapping
        /// objects in the collection.
        /// </summary>
        /// <returns>A typed enumerator.</returns>
        public UltraRadialMenuKeyActionMappingEnumerator GetEnumerator()
        {
            // The same load check as in the indexer runs before enumeration begins.
            VerifyMappingsAreLoaded();
            // The returned enumerator wraps this collection, and its Current yields typed
            // mappings.
            return new UltraRadialMenuKeyActionMappingEnumerator(this);
        }

        #endregion GetEnumerator

        #region CopyTo

        /// <summary>
        /// Copies the UltraRadialMenuKeyActionMapping objects from this collection to the specified array.
        /// </summary>
        public void CopyTo( UltraRadialMenuKeyActionMapping[] array, int index )
        {
            // The load check runs before copying, so the copy sees the same list as the indexer
            // and enumerator.
            VerifyMappingsAreLoaded();
            base.CopyTo( array, index );

        }

        #endregion CopyTo

        #region CreateActionStateMappingsCollection

        /// <summary>
        /// Creates the ActionStateMappingsCollection.
        /// </summary>
        /// <returns></returns>
        protected override ActionStateMappingsCollection CreateActionStateMappingsCollection()
        {
            // Gives NextItem and PreviousItem the values 0 and 0, ClickCurrentItem 0 and 1, and
            // DrillDown 0 and 4. These are plain integers, not named UltraRadialMenuStates values.
            // Actions such as Collapse, Close, NavigateBack and ToggleExpansion get no entry in
            // this table.
            return new ActionStateMappingsCollection(new ActionStateMapping[] {
                new ActionStateMapping(UltraRadialMenuAction.NextItem, 0, 0),
                new ActionStateMapping(UltraRadialMenuAction.PreviousItem, 0, 0),
                new ActionStateMapping(UltraRadialMenuAction.ClickCurrentItem, 0, 1),
                new ActionStateMapping(UltraRadialMenuAction.DrillDown, 0, 4)
            });
        }

        #endregion CreateActionStateMappingsCollection

        #region UltraRadialMenuKeyActionMappingEnumerator Class

        /// <summary>
        /// Enumerator for the UltraRadialMenuKeyActionMappings collection.
        /// </summary>
        public class UltraRadialMenuKeyActionMappingEnumerator : DisposableObjectEnumeratorBase
        {
            /// <summary>
            /// Initializes an instance of the UltraRadialMenuKeyActionMappingEnumerator class.
            /// </summary>
            /// <param name="mappings"></param>
            public UltraRadialMenuKeyActionMappingEnumerator(UltraRadialMenuKeyActionMappings mappings)
                : base(mappings)
            {
            }

            /// <summary>
            /// UltraRadialMenuKeyActionMapping Current
            /// </summary>
            public UltraRadialMenuKeyActionMapping Current
            {
                get
                {
                    // Casts the base enumerator's untyped Current directly. An item of another
                    // type throws InvalidCastException here, unlike the indexer, whose as cast
                    // returns null.
                    return (UltraRadialMenuKeyActionMapping)((IEnumerator)this).Current;
                }
            }
        }

        #endregion UltraRadialMenuKeyActionMappingEnumerator Class
    }
}
