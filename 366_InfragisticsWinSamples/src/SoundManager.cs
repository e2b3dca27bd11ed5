/*
 * Hands out WAV streams embedded as resources in the assembly of the form given to the first
 * GetInstance call, caching one stream per SoundName value. One shared instance serves the whole
 * process, and later GetInstance calls ignore their form argument. Each stream is opened once and
 * reused, and Dispose closes them all.
 */
using System;
using System.IO;
using System.Windows.Forms;

namespace Infragistics.Win.Samples
{
	public class SoundManager : IDisposable 
	{
		static readonly string soundFolderName = "Sounds";
		private static SoundManager instance = null;
		private Form owningForm = null;
		private Stream[] streams = null;

		private SoundManager(Form form)
		{
			this.owningForm = form;
		}

		public static SoundManager GetInstance(Form form)
		{
			if (instance == null)
			{
				instance = new SoundManager(form);
			}

			return instance;
		}

        public int SoundCount
        {
            get
            {
                return Enum.GetNames(typeof(SoundName)).Length;
            }
        }

        public Stream GetSound(SoundName soundName)
        {
            if (this.streams == null)
            {
                this.streams = new Stream[this.SoundCount];
            }

            // The enum value is used as the array index, so SoundName values must run from 0 to
            // SoundCount - 1.
            int i = (int)soundName;
            if (this.streams[i] == null)
            {
                //Resources are located in the main dll, not where this class is
                string soundLocationAndFileName = string.Format("{0}.{1}.{2}",
                    soundFolderName, soundName.ToString(), "WAV");
                //Resource Names are case sensitive when calling GetManifestResourceStream
                Type type = this.owningForm.GetType(); ;
                // Scoped by the form type's namespace, e.g. namespace + ".Sounds.<SoundName>.WAV".
                this.streams[i] = type.Module.Assembly.GetManifestResourceStream(type, soundLocationAndFileName);
            }

            // Callers share one stream, so it is rewound to the start before each hand-out.
            this.streams[i].Position = 0;
            return this.streams[i];
        }

        void System.IDisposable.Dispose()
        {
            if (this.streams == null)
                return;

            for (int i = 0, j = this.SoundCount; i < j; i++)
            {
                if (this.streams[i] != null)
                {
                    this.streams[i].Close();
                    this.streams[i].Dispose();
                    this.streams[i] = null;
                }
            }
        }
    }
}
