/*
 * An observable list of elements that keeps each element's Parent in step with membership: the
 * owner on add, null on removal or clear.
 */
namespace Infragistics.Portable.Components.UI
{
    using System.Collections.ObjectModel;
    using Infragistics.Portable.Runtime;

	public class UIElementCollection : System.Collections.ObjectModel.ObservableCollection<UIElement>
    {
		[Weak]
        private FrameworkElement _owner;

        public UIElementCollection(FrameworkElement owner)
        {
            _owner = owner;
        }

        protected override void OnCollectionChanged(System.Collections.Specialized.NotifyCollectionChangedEventArgs args)
        {
            base.OnCollectionChanged(args);
            // Base runs first, so listeners are notified before Parent changes; for a replace, the
            // old item is cleared before the new one is set.
            if (args.OldItems != null)
            {
                foreach (var item in args.OldItems)
                {
                    ((FrameworkElement)item).Parent = null;
                }
            }

            if (args.NewItems != null)
            {
                foreach (var item in args.NewItems)
                {
                    ((FrameworkElement)item).Parent = _owner;
                }
            }
        }

        /// <summary>
        /// Clear raises Reset with no OldItems, so parents are nulled here before base empties the
        /// list.
        /// </summary>
        protected override void ClearItems()
        {
            foreach (var item in this)
            {
                ((FrameworkElement)item).Parent = null;
            }
            base.ClearItems();
        }
    }
}
