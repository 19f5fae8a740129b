// Stand-in for the Windows Media Player ActiveX control (AxWMPLib.AxWindowsMediaPlayer and the
// WMPLib types it hands out), a COM player for Windows that no package registry serves. It plays
// and draws nothing: it keeps the address and the settings it is given, and names the media
// from its address.
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using System.Windows.Forms;

namespace AxWMPLib
{
    public class AxWindowsMediaPlayer : Control, ISupportInitialize
    {
        public AxHost.State OcxState { get; set; }

        public string URL { get; set; } = "";

        public WMPLib.WMPSettings settings { get; } = new WMPLib.WMPSettings();

        public WMPLib.WMPMedia currentMedia => new WMPLib.WMPMedia(URL);

        public void BeginInit() { }

        public void EndInit() { }
    }
}

namespace WMPLib
{
    public class WMPSettings
    {
        private readonly Dictionary<string, bool> modes = new Dictionary<string, bool>();

        public int volume { get; set; }

        public bool autoStart { get; set; }

        public void setMode(string mode, bool value) => modes[mode] = value;

        public bool getMode(string mode) => modes.TryGetValue(mode, out var value) && value;
    }

    public class WMPMedia
    {
        private readonly string url;

        public WMPMedia(string url) { this.url = url; }

        // "Title" is the media's name: the last segment of its address without the extension.
        public string getItemInfo(string name) =>
            name == "Title" ? Path.GetFileNameWithoutExtension(url.TrimEnd('/')) : "";
    }
}
