// Stand-in for the vendor control library (not its code): plays the frames of the animated images (GIFs) that appearances show.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.Windows.Forms;

namespace Infragistics.Win
{
	/// <summary>
	/// An image with more than one frame that an appearance is given starts playing: a timer on the UI thread
	/// moves it to its next frame after the image's frame delay (100 ms when it has none) and raises
	/// ImageFrameChanged, whose handlers may pick another frame or suspend the animation. After the last frame
	/// it starts again at frame 0.
	/// </summary>
	public static class AnimatedImageManager
	{
		private const int FrameDelayPropertyId = 0x5100;
		private static readonly Dictionary<Image, Timer> timers = new Dictionary<Image, Timer>();
		private static readonly Dictionary<Image, int> currentFrames = new Dictionary<Image, int>();
		private static readonly HashSet<Image> suspended = new HashSet<Image>();

		public static event EventHandler<ImageFrameChangedEventArgs> ImageFrameChanged;

		/// <summary>Starts playing the image if it has more than one frame and is not playing yet.</summary>
		internal static void Animate(Image image)
		{
			if (image == null || timers.ContainsKey(image) || FrameCount(image) < 2)
				return;
			Timer timer = new Timer { Interval = FrameDelay(image) };
			timer.Tick += (sender, e) => NextFrame(image);
			timers.Add(image, timer);
			currentFrames[image] = 0;
			if (!suspended.Contains(image))
				timer.Start();
		}

		public static void SuspendAnimation(Image image)
		{
			suspended.Add(image);
			Timer timer;
			if (timers.TryGetValue(image, out timer))
				timer.Stop();
		}

		public static void ResumeAnimation(Image image)
		{
			suspended.Remove(image);
			Timer timer;
			if (timers.TryGetValue(image, out timer))
				timer.Start();
			else
				Animate(image);
		}

		public static bool IsImageAnimationSuspended(Image image)
		{
			return suspended.Contains(image);
		}

		private static int FrameCount(Image image)
		{
			if (Array.IndexOf(image.FrameDimensionsList, FrameDimension.Time.Guid) < 0)
				return 1;
			return image.GetFrameCount(FrameDimension.Time);
		}

		private static int FrameDelay(Image image)
		{
			if (Array.IndexOf(image.PropertyIdList, FrameDelayPropertyId) >= 0)
			{
				int hundredths = BitConverter.ToInt32(image.GetPropertyItem(FrameDelayPropertyId).Value, 0);
				if (hundredths > 0)
					return hundredths * 10;
			}
			return 100;
		}

		private static void NextFrame(Image image)
		{
			int frameCount;
			try
			{
				frameCount = FrameCount(image);
			}
			catch (ArgumentException)
			{
				// The image was disposed by its owner: it stops playing.
				timers[image].Dispose();
				timers.Remove(image);
				currentFrames.Remove(image);
				suspended.Remove(image);
				return;
			}
			ImageFrameChangedEventArgs e = new ImageFrameChangedEventArgs(image, (currentFrames[image] + 1) % frameCount, frameCount);
			if (ImageFrameChanged != null)
				ImageFrameChanged(null, e);
			int frame = Math.Max(0, Math.Min(frameCount - 1, e.CurrentFrame));
			currentFrames[image] = frame;
			image.SelectActiveFrame(FrameDimension.Time, frame);
			if (e.SuspendAnimation)
				SuspendAnimation(image);
		}

		/// <summary>The image and the frame it moves to; a handler may set another frame or suspend the animation.</summary>
		public class ImageFrameChangedEventArgs : EventArgs
		{
			public ImageFrameChangedEventArgs(Image image, int currentFrame, int frameCount)
			{
				this.Image = image;
				this.CurrentFrame = currentFrame;
				this.FrameCount = frameCount;
			}

			public Image Image { get; private set; }
			public int CurrentFrame { get; set; }
			public int FrameCount { get; private set; }
			public bool SuspendAnimation { get; set; }

			public bool IsLastFrame
			{
				get { return this.CurrentFrame == this.FrameCount - 1; }
			}
		}
	}
}
