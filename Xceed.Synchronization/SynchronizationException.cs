/*
 * Exception type for this namespace that carries only a message.
 */
using System;

namespace Xceed.Synchronization
{
  public class SynchronizationException : Exception
  {
    public SynchronizationException( string message ) : base( message ) { }
  }
}
