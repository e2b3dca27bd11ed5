using System;
using System.Drawing;
using System.IO;
using System.Windows.Forms;

namespace Infragistics.Win.Samples
{
    /// <summary>
    /// This class creates a bitmap that controls will utilize. The sample image are basically
    /// a corporate Calendar image, but exported in different sizes so it will render nicely
    /// </summary>
    public class IconManager : IDisposable
    {
        #region Data Members
        /// <summary>
        /// Middle part of the resource name, giving "&lt;form
        /// namespace&gt;.Icons.&lt;IconName&gt;.ICO".
        /// </summary>
        private static readonly string iconFolderName = "Icons";
        private Form owningForm;
        /// <summary>
        /// One instance per process; the form passed to any later GetInstance call is ignored.
        /// </summary>
        private static IconManager instance = null;
        private Bitmap[] bitmaps;
        #endregion Data Members

        #region Constructor
        /// <summary>
        /// There should only be one instance of this object
        /// </summary>
        /// <param name="form"></param>
        private IconManager( Form form )
        {
            this.owningForm = form;
        }
        #endregion Constructor

        #region Methods - public
        /// <summary>
        /// Returns the instance of this class
        /// </summary>
        /// <param name="form"></param>
        /// <returns></returns>
        public static IconManager GetInstance( Form form )
        {
            if ( instance == null )
                instance = new IconManager( form );

            return instance;
        }

        /// <summary>
        /// Get the number of icons available
        /// </summary>
        public int IconCount
        { 
            get
            {
                // The cache array is sized by the enum count and indexed by the enum's int value.
                // IconName values must therefore run from 0 to count-1 without gaps.
                return Enum.GetNames( typeof( IconName ) ).Length;
            } 
        }

        /// <summary>
        /// Get the icon based on name
        /// </summary>
        /// <param name="iconName"></param>
        /// <returns></returns>
        private Icon GetIcon( IconName iconName )
        {
            //Start with a null value.  If we can't create an ICON abort
            Icon icon = null;

            // Create a stream of BIN content
            Stream iconStream = new MemoryStream();

            string filename = string.Empty;
            string extension = ".ICO";

            //Load the embedded resource
            filename = string.Format( "{0}.{1}{2}", iconFolderName, iconName.ToString(), extension );

            Type type = this.owningForm.GetType();
            // The name is prefixed with the form type's namespace. For example, Calendar_32 in
            // Infragistics.Win.Samples resolves to
            // "Infragistics.Win.Samples.Icons.Calendar_32.ICO". A missing resource returns null,
            // and the method returns null.
            iconStream = type.Module.Assembly.GetManifestResourceStream( type, filename );
            if ( iconStream != null )
            {
                //Proceed only if we have data
                icon = new Icon( iconStream );

                iconStream.Close();
                iconStream.Dispose();
            }

            return icon;
        }

        /// <summary>
        /// Get the bitmap for the source icon.  Will also autmatically create bitmaps
        /// </summary>
        /// <param name="iconName"></param>
        /// <returns></returns>
        public Bitmap GetBitmap( IconName iconName )
        {

            //If we haven't initialized our array ...
            if ( this.bitmaps == null )
                this.bitmaps = new Bitmap[ this.IconCount ];

            // A slot whose icon failed to load stays null and is tried again on every call.
            int index = (int)iconName;
            //If we haven't previously saved an image for this icon
            if ( this.bitmaps[ index ] == null )
            {
                //Get the icon
                Icon icon = this.GetIcon( iconName );
                // if we get a valid icon the ..
                if ( icon != null )
                {
                    //convert it and save the image in our list
                    this.bitmaps[ index ] = icon.ToBitmap();

                    // release the icon resource
                    icon.Dispose();
                }
            }

            return this.bitmaps[ index ];
        }
        #endregion Methods - public

        #region IDisposable members
        void IDisposable.Dispose()
        {
            // Slots are cleared, so a later GetBitmap reloads the icon instead of returning a
            // disposed bitmap.
            for ( int i = 0; this.bitmaps != null && i < this.IconCount; i++ )
            {
                if ( this.bitmaps[ i ] != null )
                {
                    this.bitmaps[ i ].Dispose();
                    this.bitmaps[ i ] = null;
                }
            }
        }
        #endregion IDisposable members
    }
}
