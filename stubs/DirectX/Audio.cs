// Stand-in for Managed DirectX's Microsoft.DirectX.AudioVideoPlayback.Audio, which exists only on
// Windows and is served by no package registry. It makes no sound: the track's length is read
// with TagLibSharp, and the playing position is a clock that runs while playing.
using System;
using System.Diagnostics;
using System.Threading;

namespace Microsoft.DirectX.AudioVideoPlayback
{
    public class Audio
    {
        private readonly Stopwatch clock = new Stopwatch();
        private double startPosition;

        // Raised once Playing is True; posted to the caller's UI thread when it has one, as the
        // device's own events arrive after the call that started playback has returned.
        public event EventHandler Starting;

        // Raised from the CurrentPosition getter when the clock reaches Duration, so that it
        // arrives on the thread whose timers read the position.
        public event EventHandler Ending;

        public Audio(string fileName, bool autoRun)
        {
            Open(fileName, autoRun);
        }

        public double Duration { get; private set; }

        public int Volume { get; set; }

        public bool Playing => clock.IsRunning;

        public double CurrentPosition
        {
            get
            {
                if (clock.IsRunning && startPosition + clock.Elapsed.TotalSeconds >= Duration)
                {
                    clock.Reset();
                    startPosition = Duration;
                    Ending?.Invoke(this, EventArgs.Empty);
                }
                return startPosition + clock.Elapsed.TotalSeconds;
            }
            set
            {
                startPosition = value;
                if (clock.IsRunning) clock.Restart(); else clock.Reset();
            }
        }

        public void Open(string fileName, bool autoRun)
        {
            Stop();
            using (var file = TagLib.File.Create(fileName))
            {
                Duration = file.Properties.Duration.TotalSeconds;
            }
            if (autoRun) Play();
        }

        public void Play()
        {
            clock.Start();
            var context = SynchronizationContext.Current;
            if (context == null) Starting?.Invoke(this, EventArgs.Empty);
            else context.Post(_ => Starting?.Invoke(this, EventArgs.Empty), null);
        }

        public void Pause()
        {
            startPosition += clock.Elapsed.TotalSeconds;
            clock.Reset();
        }

        public void Stop()
        {
            clock.Reset();
            startPosition = 0;
        }
    }
}
