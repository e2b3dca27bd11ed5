/*
 * Holds one validation problem: its error type, a description and an optional context object, all
 * fixed at construction and read-only afterwards. ToString formats the problem as "ErrorType:
 * Description" for display or logging.
 */
namespace SamplesBrowser.Validation
{
    class Error
    {
        #region Private Members

        private ErrorType errorType;
        private object context;
        private string description;

        #endregion Private Members

        #region Public Constructors

        /// <summary>
        /// Leaves the context null.
        /// </summary>
        public Error(ErrorType errortype, string description)
        {
            this.errorType = errortype;
            this.description = description;
        }

        public Error(ErrorType errortype, string description, object context)
            : this(errortype, description)
        {
            this.context = context;
        }

        #endregion Public Constructors

        #region Public Properties

        public object Context
        {
            get { return this.context; }
        }

        public string Description
        {
            get { return this.description; }
        }

        public ErrorType ErrorType
        {
            get { return this.errorType; }
        }

        #endregion Public Properties

        #region Public Methods

        /// <summary>
        /// The error type prints as its enum member name.
        /// </summary>
        public override string ToString()
        {
            return string.Format("{0}: {1}", this.ErrorType, this.Description);
        }

        #endregion Public Methods
    }
}
