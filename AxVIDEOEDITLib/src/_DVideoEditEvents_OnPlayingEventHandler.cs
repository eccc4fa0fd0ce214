/*
 * Handler signature for playback events, receiving sender and current position.
 */
namespace AxVIDEOEDITLib 
{
 public delegate void _DVideoEditEvents_OnPlayingEventHandler(object sender, _DVideoEditEvents_OnPlayingEvent e);
}
