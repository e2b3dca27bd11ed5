/*
 * Gives a self-referencing derived type T a load-or-create and save cycle backed by one XML file
 * through XmlSerializer. CreateInstance deserializes the file if it exists or builds a default T,
 * then calls OnAfterCreateNew with the path taken and remembers the file name. Save later runs
 * OnBeforeSave and writes back to that same name. An instance made with new T() alone has no
 * cachedFileName, so its Save fails and returns false.
 */
using System.Xml.Serialization;
using System.IO;


namespace BulletListssBrowser
{
    public abstract class XmlSerializableObjectBase<T> where T : XmlSerializableObjectBase<T>, new()
    {

        protected string cachedFileName;

        protected static T CreateInstance(string fileName)
        {
            bool loadedFromFile;
            T instance;
            if (File.Exists(fileName))
            {
                instance = LoadObject<T>(fileName);
                loadedFromFile = true;
            }
            else
            {
                instance = new T();
                loadedFromFile = false;
            }
            instance.OnAfterCreateNew(loadedFromFile);
            // The name is stored after OnAfterCreateNew runs, so that hook cannot read
            // cachedFileName yet.
            instance.cachedFileName = fileName;
            return instance;
        }

        public virtual void OnAfterCreateNew(bool loadedFromFile)
        {

        }

        public virtual void OnBeforeSave()
        {

        }

        public bool Save()
        {
            OnBeforeSave();
            return SaveObject(cachedFileName, this);
        }


        /// <summary>
        /// Unlike SaveObject, exceptions from a missing file or bad XML reach the caller; the
        /// finally block closes the stream either way. The method's own T hides the class's T.
        /// </summary>
        public static T LoadObject<T>(string fileName)
        {
            FileStream fs = null;
            try
            {
                XmlSerializer serializer = new XmlSerializer(typeof(T));
                fs = new FileStream(fileName, FileMode.Open, FileAccess.Read);
                return (T)serializer.Deserialize(fs);
            }
            finally
            {
                if (fs != null)
                    fs.Close();
            }
        }

        /// <summary>
        /// Serializes by the object's runtime type, so members of derived classes are written.
        /// FileMode.Create truncates an existing file. Any failure is reported as false instead of
        /// thrown.
        /// </summary>
        public static bool SaveObject(string fileName, object objectToSerialize)
        {
            FileStream fs = null;
            try
            {
                XmlSerializer serializer = new XmlSerializer(objectToSerialize.GetType());
                fs = new FileStream(fileName, FileMode.Create, FileAccess.Write);
                serializer.Serialize(fs, objectToSerialize);
            }
            catch
            {
                return false;
            }
            finally
            {
                if (fs != null)
                    fs.Close();
            }
            return true;
        }

    }

}
