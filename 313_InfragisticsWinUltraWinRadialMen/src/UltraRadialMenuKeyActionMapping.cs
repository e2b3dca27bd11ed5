using System;
using System.Windows.Forms;
using Infragistics.Shared;

namespace Infragistics.Win.UltraWinRadialMenu
{
    /// <summary>
    /// Represents the mapping between a key and the <see cref="UltraRadialMenuAction"/> that it fires.
    /// </summary>
    public class UltraRadialMenuKeyActionMapping : KeyActionMappingBase
    {
        #region Constructor

        /// <summary>
        /// Initializes a new instance of <see cref="UltraRadialMenuKeyActionMapping"/> class.
        /// </summary>
        /// <param name="keyCode"><see cref="System.Windows.Forms.Keys"/> The keycode that fires the action.</param>
        /// <param name="actionCode"><see cref="UltraRadialMenuAction"/></param>
        /// <param name="stateDisallowed"><see cref="UltraRadialMenuStates"/></param>
        /// <param name="stateRequired"><see cref="UltraRadialMenuStates"/></param>
        /// <param name="specialKeysDisallowed"><see cref="SpecialKeys"/></param>
        /// <param name="specialKeysRequired"><see cref="SpecialKeys"/></param>
        public UltraRadialMenuKeyActionMapping(System.Windows.Forms.Keys keyCode,
            UltraRadialMenuAction actionCode,
            UltraRadialMenuStates stateDisallowed,
            UltraRadialMenuStates stateRequired,
            SpecialKeys specialKeysDisallowed,
            SpecialKeys specialKeysRequired)
            : base(keyCode, actionCode, (long)stateDisallowed, (long)stateRequired, specialKeysDisallowed, specialKeysRequired)
        {
        }

        #endregion Constructor

        #region Properties

        #region ActionCode

        /// <summary>
        /// Returns or sets the ActionCode that is fired.
        /// </summary>
        public new UltraRadialMenuAction ActionCode
        {
            get { return (UltraRadialMenuAction)base.ActionCode; }
            set
            {
                // Rejects values that aren't named members, so a combination of flags or a cast
                // integer throws instead of being stored.
                if ( ! Enum.IsDefined( typeof( UltraRadialMenuAction ), value ) )
                    throw new ArgumentException( SR.GetString( "LE_ArgumentException_13" ) );

                base.ActionCode = value;
            }
        }

        #endregion ActionCode

        #region StateDisallowed

        /// <summary>
        /// Returns or sets the state that must not exist for the mapping to fire.
        /// </summary>
        public new UltraRadialMenuStates StateDisallowed
        {
            // States are kept as long in the base class; the casts here must stay in step with the
            // constructor's casts.
            get { return (UltraRadialMenuStates)base.StateDisallowed; }
            set { base.StateDisallowed = (long)value; }
        }

        #endregion StateDisallowed

        #region StateRequired

        /// <summary>
        /// Returns or sets the state that must exist for the mapping to fire.
        /// </summary>
        public new UltraRadialMenuStates StateRequired
        {
            get { return (UltraRadialMenuStates)base.StateRequired; }
            set { base.StateRequired = (long)value; }
        }

        #endregion StateRequired

        #endregion Properties
    }
}
