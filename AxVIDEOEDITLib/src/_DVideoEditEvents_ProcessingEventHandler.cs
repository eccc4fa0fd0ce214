/*
 * Handler signature for processing events, receiving sender, position and duration.
 */
namespace AxVIDEOEDITLib 
{  
 public delegate void _DVideoEditEvents_ProcessingEventHandler(object sender, _DVideoEditEvents_ProcessingEvent e);
}
