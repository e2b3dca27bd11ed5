namespace Infragistics.Controls.Grids.Core
{
    /// <summary>
    /// This value controls how an input is processed when a mouse input contact is in progress and the ForegroundView responds to an OnPrimaryMouseDown. 
    /// An input contact is generally in progress when a mouse button is being held down on the control (though each type of control may have slightly different interpretations.
    /// </summary>
    internal enum MouseDownInProgressResult
    {
        /// <summary>
        /// Respond to the OnPrimaryMouseDown now, as if it hadn't hjappened during an input contact. 'In Progress` state must be handled by the UIState classes.
        /// </summary>
        CancelOperationAndContinue,

        /// <summary>
        /// Ignore the OnPrimaryMouseDown because we were in the middle of an 'In Progress' operation
        /// </summary>
        CancelOperationAndSkip,
        
        /// <summary>
        /// Do not respond to OnPrimaryMouseDown. This may happen when the control or a popup window
        /// unexpectedly receives a mouse input.
        /// </summary>
        IgnoreMouseDown
    }
}
