/*
 * Finds the first manifest resource whose name contains the given text and ends in .ico, .png or
 * .jpg, and loads it as a Bitmap; returns null if none matches.
 */
using System.Drawing;
using System.IO;

namespace System.Reflection
{
    public static class AssemblyEx
    {
        public static Image GetImageResource(this Assembly assembly, string imageName)
        {

            // get all resource name in the assembly
            string[] resources = assembly.GetManifestResourceNames();


            foreach (string resource in resources)
            {

                // we found the resource image, return as image
                if (resource.Contains(imageName))
                {
                    if (resource.EndsWith(".ico") || resource.EndsWith(".png") || resource.EndsWith(".jpg"))
                    {
                        // The stream is left open, because a Bitmap created from a stream needs
                        // that stream for the image's lifetime.
                        Stream stream = assembly.GetManifestResourceStream(resource);
                        if (stream != null)
                            return new Bitmap(stream);
                    }
                }
            }

            return null;
        }
    }
}
