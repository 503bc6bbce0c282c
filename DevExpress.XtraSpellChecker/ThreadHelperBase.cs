/*
 * Runs repeated work passes on one dedicated, lowest-priority background thread driven by wait
 * handles. DoWork waits until the previous pass has completed, then signals startEvent. The thread
 * resets completeEvent, runs DoBackgroundWorkCore, invokes the callback, and sets completeEvent
 * again. Dispose signals exitEvent to end the loop.
 */
using System;
using System.Threading;
namespace DevExpress.XtraSpellChecker.Native {
	public abstract class ThreadHelperBase : IDisposable {
		AutoResetEvent startEvent;
		ManualResetEvent completeEvent;
		ManualResetEvent exitEvent;
		Thread workingThread;
		GetThreadResultCallBack callBack;
		bool isWorking;
		bool isDisposing;
		protected ThreadHelperBase(GetThreadResultCallBack callBack, bool startImmediately) {
			this.callBack = callBack;
			this.startEvent = new AutoResetEvent(false);
			// Starts signaled so the first DoWork call does not block.
			this.completeEvent = new ManualResetEvent(true);
			this.exitEvent = new ManualResetEvent(false);
			this.workingThread = new Thread(DoBackgroundWork);
			this.workingThread.Priority = ThreadPriority.Lowest;
			this.workingThread.IsBackground = true;
			this.workingThread.Start();
		}
		protected Thread WorkingThread { get { return workingThread; } }
		public virtual void DoWork() { 
			if(isDisposing)
				return;
			// Blocks while a pass runs. The auto-reset start event then releases exactly one pass
			// per Set.
			completeEvent.WaitOne();
			startEvent.Set(); 
		}
		public virtual bool IsWorking { get { return isWorking; } }
		public virtual void TerminateWork() {
			if(IsWorking)
				workingThread.Abort();
		}
		protected virtual object DoInternalBackgroundWork() {
			if(isDisposing)
				return null;
			this.isWorking = true;
			object res = DoBackgroundWorkCore();
			OnCallBack();
			return res;
		}
		public ManualResetEvent ExitEvent { get { return exitEvent; } }
		protected internal virtual void OnCallBack() {
			this.isWorking = false;
			RaiseOnCallBack();
		}
		protected internal virtual void RaiseOnCallBack() {
			if(!isDisposing && callBack != null)
				callBack(this, null);
		}
		protected virtual void DoBackgroundWork() {
			if(isDisposing)
				return;
			while(true) {
				// Any exception from a pass is swallowed, so the loop keeps waiting for further
				// work.
				try {
					// Index 1 is exitEvent. WaitAny reports the lowest signaled index, so a
					// pending start is served before exit.
					if(WaitHandle.WaitAny(new WaitHandle[] { startEvent, exitEvent }) == 1)
						break;
					completeEvent.Reset();
					try {
						DoInternalBackgroundWork();
					}
					finally {
						this.isWorking = false;
						completeEvent.Set();
					}
				}
				catch { }
			}
		}
		public void Dispose() {
			if(isDisposing)
				return;
			isDisposing = true;
			// Waits for a running pass to complete before signaling exit. The thread is aborted
			// only if it is still alive afterwards.
			completeEvent.WaitOne();
			exitEvent.Set();
			if(workingThread.IsAlive)
				workingThread.Abort();
			startEvent.Close();
			exitEvent.Close();
			completeEvent.Close();
		}
		protected abstract object DoBackgroundWorkCore();
	}
}
