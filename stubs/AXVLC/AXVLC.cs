// Stand-in for the VLC ActiveX plug-in's type library (AXVLC). The plug-in is an ActiveX
// control under COM, a host these machines lack, and no package serves its type library. This
// assembly declares only the members that the AxAXVLC wrappers call, as plain interfaces: their
// COM identity belongs to the plug-in, which is not here.
namespace AXVLC
{
    /// <summary>The older control's interface, forwarded to by AxVLCPlugin.</summary>
    public interface IVLCControl
    {
        bool Visible { get; set; }
        bool Playing { get; }
        float Position { get; set; }
        int Time { get; set; }
        int Length { get; }
        int Volume { get; set; }
        int PlaylistIndex { get; }
        int PlaylistCount { get; }
        string VersionInfo { get; }
        string MRL { get; set; }
        bool AutoPlay { get; set; }
        bool AutoLoop { get; set; }
        void play();
        void pause();
        void stop();
        void shuttle(int seconds);
        void fullscreen();
        void playFaster();
        void playSlower();
        void toggleMute();
        void setVariable(string name, object value);
        object getVariable(string name);
        void addTarget(string uri, object options, VLCPlaylistMode mode, int position);
        void playlistNext();
        void playlistPrev();
        void playlistClear();
    }

    /// <summary>The older control's notifications, received by AxVLCPluginEventMulticaster.</summary>
    public interface DVLCEvents
    {
        void play();
        void pause();
        void stop();
    }

    /// <summary>The mode that addTarget takes; the wrappers name none of its members.</summary>
    public enum VLCPlaylistMode
    {
    }

    /// <summary>The newer control's interface, forwarded to by AxVLCPlugin2.</summary>
    public interface IVLCControl2
    {
        bool AutoLoop { get; set; }
        bool AutoPlay { get; set; }
        string BaseURL { get; set; }
        int StartTime { get; set; }
        string MRL { get; set; }
        bool Toolbar { get; set; }
        string VersionInfo { get; }
        bool Visible { get; set; }
        int Volume { get; set; }
        /// <summary>An OLE colour.</summary>
        uint BackColor { get; set; }
        IVLCAudio audio { get; }
        IVLCInput input { get; }
        IVLCLog log { get; }
        IVLCPlaylist playlist { get; }
        IVLCVideo video { get; }
    }

    public interface IVLCAudio
    {
    }

    public interface IVLCInput
    {
    }

    public interface IVLCLog
    {
    }

    public interface IVLCPlaylist
    {
    }

    public interface IVLCVideo
    {
    }
}
