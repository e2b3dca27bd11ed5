/*
 * Stores the colors for each check state and visual state of a custom glyph so a property grid can
 * edit them. GlyphAppearances holds up to five GlyphAppearance objects, one per VisualState, and
 * creates each one only when it is first requested. Every object it creates gets the same change
 * handler that the owner passed in. Each GlyphAppearance color setter stores the new value and
 * then calls that handler at once. In CheckBoxGlyphSettings that handler is OnPropChange, which
 * rebuilds the glyph info and refreshes the registered controls.
 */
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.Samples
{
    #region GlyphAppearances class

    /// <summary>
    /// The expandable converter makes the property grid show the five visual-state appearances as
    /// child rows under this node.
    /// </summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    [LocalDescription("Glyph_Appearance_Properties")]
    public class GlyphAppearances
    {
        #region Member Fields

        private CheckState _checkState;
        /// <summary>
        /// The slot index is the VisualState cast to int. Only states whose numeric value is 0 to 4
        /// fit; any other value makes GetAppearance throw IndexOutOfRangeException.
        /// </summary>
        private readonly GlyphAppearance[] _appearances = new GlyphAppearance[5];
        /// <summary>
        /// This handler is handed to every GlyphAppearance created here. It is never checked for
        /// null, so a null handler would make every color setter throw NullReferenceException.
        /// </summary>
        private readonly EventHandler _propChangeHandler;

        #endregion // Member Fields

        #region Constructor

        public GlyphAppearances(CheckState checkState, EventHandler propChangeHandler)
        {
            this._checkState = checkState;
            this._propChangeHandler = propChangeHandler;
        }

        #endregion // Constructor

        #region Public Properties

        [LocalDescription("Glyph_NormalAppearance")]
        public GlyphAppearance NormalAppearance
        {
            get { return this.GetAppearance(VisualState.Normal); }
        }

        [LocalDescription("Glyph_DisabledAppearance")]
        public GlyphAppearance DisabledAppearance
        {
            get 
            { 
                return this.GetAppearance(VisualState.Disabled); 
            }
        }

        [LocalDescription("Glyph_PressedAppearance")]
        public GlyphAppearance PressedAppearance
        {
            get 
            {
                return this.GetAppearance(VisualState.Pressed);
            }
        }

        [LocalDescription("Glyph_MouseOverAppearance")]
        public GlyphAppearance MouseOverAppearance
        {
            get
            {
                return this.GetAppearance(VisualState.MouseOver);
            }
        }

        [LocalDescription("Glyph_PressedAndOverAppearance")]
        public GlyphAppearance PressedAndOverAppearance
        {
            get
            {
                return this.GetAppearance(VisualState.PressedAndOver);
            }
        }

        #endregion // Public Properties

        #region Public Methods

        /// <summary>
        /// The appearance is created on the first request and cached. Later calls, including those
        /// through the five properties, return the same instance, so colors set through the grid
        /// are kept.
        /// </summary>
        public GlyphAppearance GetAppearance(VisualState state)
        {
            int index = (int)state;
            if (this._appearances[index] == null)
            {
                this._appearances[index] = new GlyphAppearance(state, this._propChangeHandler);
            }

            return this._appearances[index];
        }

        #endregion // Public Methods

        #region ToString Method

        /// <summary>
        /// The expandable converter shows this text beside the collapsed node, and an empty string
        /// leaves that cell blank.
        /// </summary>
        public override string ToString()
        {
            return string.Empty;
        }

        #endregion // ToString Method
    }

    #endregion // GlyphAppearances class
    
    #region GlyphAppearance Class

    /// <summary>
    /// Holds the fore, back and border colors of one visual state, and reports every change through
    /// the handler it is given.
    /// </summary>
    [TypeConverter(typeof(ExpandableObjectConverter))]
    [LocalDescription("Glyph_Color_Properties")]
    public class GlyphAppearance
    {
        #region Member Fields

        private VisualState _state;
        /// <summary>
        /// All three colors start as Color.Empty and stay that way until they are set.
        /// </summary>
        private Color  _foreColor = Color.Empty;
        private Color _backColor = Color.Empty;
        private Color _borderColor = Color.Empty;
        private readonly EventHandler _propChangeHandler;

        #endregion // Member Fields

        #region Constructor
        public GlyphAppearance(VisualState state, EventHandler propChangeHandler)
        {
            this._state = state;
            this._propChangeHandler = propChangeHandler;
        }
        #endregion // Constructor

        #region Public Properties

        [LocalDescription("Glyph_ForeColor")]
        public Color ForeColor
        {
            get
            {
                return this._foreColor;
            }
            set
            {
                this._foreColor = value;
                // The handler runs on every assignment, even when the color is unchanged. With
                // OnPropChange as the handler, each set rebuilds the glyph info for all registered
                // editors.
                this._propChangeHandler(this, EventArgs.Empty);
            }
        }

        [LocalDescription("Glyph_BackColor")]
        public Color BackColor
        {
            get
            {
                return this._backColor;
            }
            set
            {
                this._backColor = value;
                this._propChangeHandler(this, EventArgs.Empty);
            }
        }

        [LocalDescription("Glyph_BorderColor")]
        public Color BorderColor
        {
            get
            {
                return this._borderColor;
            }
            set
            {
                this._borderColor = value;
                this._propChangeHandler(this, EventArgs.Empty);
            }
        }

        #endregion // Public Properties

        #region ToString Method

        public override string ToString()
        {
            return string.Empty;
        }
        #endregion // ToString Method
    }

    #endregion // GlyphAppearance Class
}
