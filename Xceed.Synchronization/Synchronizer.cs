using System;
using System.Collections;
using System.IO;
using System.Text;
using System.Xml;
using Xceed.FileSystem;

namespace Xceed.Synchronization {
	/// <summary>
	/// All members are static, and the private constructor prevents instances; the only shared
	/// state is the lazily built metadata folder, the comparer, the encoding and the processed
	/// marker.
	/// </summary>
	public sealed class Synchronizer {
		private Synchronizer() {
		}
		/// <summary>
		/// Sorts loosely typed arguments by their runtime type, in any order. Items, filters and
		/// irrelevant indexes accumulate, while events, options, user data, metadata item and
		/// master settings are replaced by later values. Nested arrays and other IEnumerable values
		/// are walked depth first. Null entries are skipped, and any other type throws
		/// ArgumentException before anything is synchronized.
		/// </summary>
		public static SynchronizationResult EasySynchronize( params object[] parameters ) {
			// Nothing to parse: this returns at once, without the license check, session or events
			// that the full overload would run.
			if ( ( parameters == null ) || ( parameters.Length == 0 ) ) {
				return SynchronizationResult.NoActionTaken;
			}

			SynchronizationResult synchronizationResult = SynchronizationResult.None;

			// Holds every item to synchronize in argument order; the master index and the
			// irrelevant indexes refer to positions in this list.
			WorkArrayList masterAndIrrelevantItemsList = new WorkArrayList();
			WorkArrayList filtersList = new WorkArrayList();
			// Holds either ints or FileSystemItems, never both; each add path clears the list when
			// its first element is of the other kind, so the kind supplied last wins. Example:
			// items A and B through IrrelevantItemsParameter, then int[] {2}, leaves {2}.
			WorkArrayList irrelevantItemIndexesList = new WorkArrayList();

			masterAndIrrelevantItemsList.Clear();
			filtersList.Clear();
			irrelevantItemIndexesList.Clear();

			FileSystemEvents fileSystemEvents = FileSystemEvents.Empty;
			SynchronizationEvents synchronizationEvents = SynchronizationEvents.Empty;
			object fileSystemEventsUserData = null;
			object synchronizationEventsUserData = null;

			SynchronizationOptions options = SynchronizationOptions.Default;

			// The shared in-memory folder is used unless a MetadataItemParameter supplies another
			// location.
			FileSystemItem metaDataItem = DefaultMetadataItem;
			// -1 means no master was requested; Stage1 then picks the most recently written
			// relevant file.
			int masterItemIndex = -1;

			FileSystemItem masterItem = null;

			// Created only when the first nested collection is met; the bottom entry is the
			// top-level enumerator and the top entry is the one being walked.
			Stack enumeratorStack = null;
			IEnumerator enumerator = parameters.GetEnumerator();
			// Reset places the enumerator before its first element; an enumerator that does not
			// support Reset throws NotSupportedException here.
			enumerator.Reset();

			// The inner loop drains the current enumerator; when it is exhausted, the outer loop
			// returns to the enclosing one or stops.
			while ( true ) {
				while ( enumerator.MoveNext() == true ) {
					object parameter = enumerator.Current;
					if ( parameter != null ) {
						Array parameterArray;
						// Arrays of items, filters or ints are taken whole; any other array type,
						// such as object[], is walked element by element so mixed arguments can be
						// nested.
						if ( ( parameterArray = ( parameter as Array ) ) != null ) {
							Type parameterArrayType = parameterArray.GetType();
							// The type test is exact, so an array typed as some other
							// FileSystemItem subclass does not match here and is walked element by
							// element instead.
							if ( ( parameterArrayType == typeof( FileSystemItem[] ) )
							|| ( parameterArrayType == typeof( AbstractFile[] ) )
							|| ( parameterArrayType == typeof( AbstractFolder[] ) ) ) {
								masterAndIrrelevantItemsList.AddRange( parameterArray );
								continue;
							}

							if ( parameterArrayType == typeof( Filter[] ) ) {
								filtersList.AddRange( parameterArray );
								continue;
							}

							// A plain int[] lists irrelevant items by position, unlike a single
							// int, which is the master index.
							if ( parameterArrayType == typeof( int[] ) ) {
								if ( ( irrelevantItemIndexesList.Count > 0 ) && ( !( irrelevantItemIndexesList[0] is int ) ) ) {
									irrelevantItemIndexesList.Clear();
								}

								irrelevantItemIndexesList.AddRange( parameterArray );
								continue;
							}

							// The outer enumerator is pushed only once, when the stack is created,
							// so Peek after a pop always returns the parent.
							if ( enumeratorStack == null ) {
								enumeratorStack = new Stack( 2 );
								enumeratorStack.Push( enumerator );
							}

							// The inner while loop now continues with this nested enumerator.
							enumerator = parameterArray.GetEnumerator();
							enumerator.Reset();
							enumeratorStack.Push( enumerator );
							continue;
						}

						// Single files and folders are appended, and their position becomes their
						// index for master and irrelevant references.
						if ( parameter is AbstractFile ) {
							masterAndIrrelevantItemsList.Add( parameter );
							continue;
						}

						if ( parameter is AbstractFolder ) {
							masterAndIrrelevantItemsList.Add( parameter );
							continue;
						}

						if ( parameter is Filter ) {
							filtersList.Add( parameter );
							continue;
						}

						FileSystemEvents fse;
						if ( ( fse = ( parameter as FileSystemEvents ) ) != null ) {
							fileSystemEvents = fse;
							continue;
						}

						SynchronizationEvents se;
						if ( ( se = ( parameter as SynchronizationEvents ) ) != null ) {
							synchronizationEvents = se;
							continue;
						}

						SynchronizationOptions opt;
						if ( ( opt = ( parameter as SynchronizationOptions ) ) != null ) {
							options = opt;
							continue;
						}

						// A boxed int sets the master index; when several are given, the last one
						// wins.
						if ( parameter is int ) {
							masterItemIndex = (int)parameter;
							continue;
						}

						FileSystemEventsUserDataParameter fseUsrDataParam;
						if ( ( fseUsrDataParam = ( parameter as FileSystemEventsUserDataParameter ) ) != null ) {
							fileSystemEventsUserData = fseUsrDataParam.UserData;
							continue;
						}

						SynchronizationEventsUserDataParameter seUsrDataParam;
						if ( ( seUsrDataParam = ( parameter as SynchronizationEventsUserDataParameter ) ) != null ) {
							synchronizationEventsUserData = seUsrDataParam.UserData;
							continue;
						}

						UserDataParameter usrDataParam;
						if ( ( usrDataParam = ( parameter as UserDataParameter ) ) != null ) {
							// Sets both user data values at once; a specific user data parameter
							// that comes later overrides its half.
							fileSystemEventsUserData = synchronizationEventsUserData = usrDataParam.UserData;
							continue;
						}

						MetadataItemParameter metaItemParam;
						if ( ( metaItemParam = ( parameter as MetadataItemParameter ) ) != null ) {
							metaDataItem = metaItemParam.Item;
							continue;
						}

						MasterItemParameter masterParam;
						if ( ( masterParam = ( parameter as MasterItemParameter ) ) != null ) {
							// A non-negative Index wins. Otherwise the Item is searched for after
							// parsing, but only while no index has been set, because the
							// resolution step requires masterItemIndex below zero.
							if ( masterParam.Index >= 0 ) {
								masterItemIndex = masterParam.Index;
							} else {
								masterItem = masterParam.Item;
							}
							continue;
						}

						IrrelevantItemsParameter irrelevantItemsParam;
						if ( ( irrelevantItemsParam = ( parameter as IrrelevantItemsParameter ) ) != null ) {
							// A non-null Indexes selects index mode; otherwise the Items are
							// stored and converted to indexes after parsing.
							if ( irrelevantItemsParam.Indexes != null ) {
								if ( ( irrelevantItemIndexesList.Count > 0 ) && ( !( irrelevantItemIndexesList[0] is int ) ) ) {
									irrelevantItemIndexesList.Clear();
								}

								irrelevantItemIndexesList.AddRange( irrelevantItemsParam.Indexes );
							} else {
								if ( ( irrelevantItemIndexesList.Count > 0 ) && ( !( irrelevantItemIndexesList[0] is FileSystemItem ) ) ) {
									irrelevantItemIndexesList.Clear();
								}

								irrelevantItemIndexesList.AddRange( irrelevantItemsParam.Items );
							}
							continue;
						}

						// The reset commands are compared by reference with shared sentinel
						// objects; they let later arguments discard what earlier ones accumulated.
						if ( parameter == SynchronizeCommandParameter.ResetItemList ) {
							masterAndIrrelevantItemsList.Clear();
							continue;
						}

						if ( parameter == SynchronizeCommandParameter.ResetFilterList ) {
							filtersList.Clear();
							continue;
						}

						if ( parameter == SynchronizeCommandParameter.ResetIrrelevantItemIndexList ) {
							irrelevantItemIndexesList.Clear();
							continue;
						}

						// Restores every setting to the value it had before parsing began.
						if ( parameter == SynchronizeCommandParameter.ResetParameters ) {
							masterAndIrrelevantItemsList.Clear();
							filtersList.Clear();
							irrelevantItemIndexesList.Clear();

							fileSystemEvents = FileSystemEvents.Empty;
							synchronizationEvents = SynchronizationEvents.Empty;
							fileSystemEventsUserData = null;
							synchronizationEventsUserData = null;

							options = SynchronizationOptions.Default;

							metaDataItem = DefaultMetadataItem;
							masterItemIndex = -1;
							masterItem = null;

							continue;
						}

						// A string is IEnumerable too: it would be walked as chars, and the first
						// char would reach the ArgumentException below.
						IEnumerable enumerable;
						if ( ( enumerable = ( parameter as IEnumerable ) ) != null ) {
							// Sets up the stack lazily, as in the array path.
							if ( enumeratorStack == null ) {
								enumeratorStack = new Stack( 2 );
								enumeratorStack.Push( enumerator );
							}

							enumerator = enumerable.GetEnumerator();
							enumerator.Reset();
							enumeratorStack.Push( enumerator );
							continue;
						}

						// Thrown during parsing, so no file has been touched yet.
						throw new ArgumentException( "The synchronize parameter array contains an unrecognized type.", "parameters" );
					} // enf of: if ( parameter != null )
				} // endo of: while ( enumerator.MoveNext() == true )

				// Pops the exhausted enumerator; the parent resumes after the element that held
				// the nested collection.
				if ( enumeratorStack != null ) {
					enumeratorStack.Pop();

					if ( enumeratorStack.Count > 0 ) {
						enumerator = (IEnumerator)enumeratorStack.Peek();
					}
				}

				// When no nested collection was seen the stack is null, so the end of the
				// top-level arguments ends parsing.
				if ( ( enumeratorStack == null ) || ( enumeratorStack.Count <= 0 ) ) {
					break;
				}
			}

			// The search runs from the end, so with duplicates the last matching position wins;
			// when nothing matches the index stays -1 and only MasterItemNotFound is added.
			if ( ( masterItemIndex < 0 ) && ( masterItem != null ) ) {
				masterItemIndex = LastIndexOf( masterAndIrrelevantItemsList, masterItem );
				if ( masterItemIndex < 0 ) {
					synchronizationResult |= SynchronizationResult.MasterItemNotFound;
				}
			}

			// Converts irrelevant items to positions in place; going backward lets RemoveAt drop
			// unmatched entries without skipping any. Example: items [A,B,C] and irrelevant [C,X]
			// give [2] plus IrrelevantItemNotFound.
			if ( ( irrelevantItemIndexesList.Count > 0 ) && ( irrelevantItemIndexesList[0] is FileSystemItem ) ) {
				for ( int i = irrelevantItemIndexesList.Count - 1; i >= 0; i-- ) {
					FileSystemItem item = (FileSystemItem)irrelevantItemIndexesList[i];
					int index;
					if ( ( index = LastIndexOf( masterAndIrrelevantItemsList, item ) ) >= 0 ) {
						irrelevantItemIndexesList[i] = index;
                        continue;
                    }

					irrelevantItemIndexesList.RemoveAt( i );
					synchronizationResult |= SynchronizationResult.IrrelevantItemNotFound;
				}
			}

			// Both lists are WorkArrayList instances, so the full overload works on them directly
			// instead of copying them.
			synchronizationResult |= Synchronize( fileSystemEvents, fileSystemEventsUserData, synchronizationEvents, synchronizationEventsUserData, options, masterItemIndex, metaDataItem, masterAndIrrelevantItemsList, irrelevantItemIndexesList, (Filter[])filtersList.ToArray( typeof( Filter ) ) );

			return synchronizationResult;
		}

		/// <summary>
		/// The shorter overloads fill in empty event sinks, default options, the shared metadata
		/// folder, no master (-1) and no irrelevant items, then forward to the full overload.
		/// </summary>
		public static SynchronizationResult Synchronize( Filter[] filters, params FileSystemItem[] items ) {
			FileSystemEvents fileSystemEvents = FileSystemEvents.Empty;
			SynchronizationEvents synchronizationEvents = SynchronizationEvents.Empty;
			SynchronizationOptions options = SynchronizationOptions.Default;
			FileSystemItem metaDataItem = DefaultMetadataItem;

			return Synchronizer.Synchronize( fileSystemEvents, null, synchronizationEvents, null, options, -1, metaDataItem, items, null, filters );
		}

		public static SynchronizationResult Synchronize( FileSystemEvents fileSystemEvents, object fileSystemEventsUserData, SynchronizationEvents synchronizationEvents, object synchronizationEventsUserData, Filter[] filters, params FileSystemItem[] items ) {
			SynchronizationOptions options = SynchronizationOptions.Default;
			FileSystemItem metaDataItem = DefaultMetadataItem;

			return Synchronizer.Synchronize( fileSystemEvents, fileSystemEventsUserData, synchronizationEvents, synchronizationEventsUserData, options, -1, metaDataItem, items, null, filters );
		}

		/// <summary>
		/// An index at or beyond the item count is dropped by DoSynchronize and reported as
		/// MasterItemNotFound.
		/// </summary>
		public static SynchronizationResult Synchronize( Filter[] filters, int masterItemIndex, params FileSystemItem[] items ) {
			FileSystemEvents fileSystemEvents = FileSystemEvents.Empty;
			SynchronizationEvents synchronizationEvents = SynchronizationEvents.Empty;
			SynchronizationOptions options = SynchronizationOptions.Default;
			FileSystemItem metaDataItem = DefaultMetadataItem;

			return Synchronizer.Synchronize( fileSystemEvents, null, synchronizationEvents, null, options, masterItemIndex, metaDataItem, items, null, filters );
		}

		public static SynchronizationResult Synchronize( FileSystemEvents fileSystemEvents, object fileSystemEventsUserData, SynchronizationEvents synchronizationEvents, object synchronizationEventsUserData, Filter[] filters, int masterItemIndex, params FileSystemItem[] items ) {
			SynchronizationOptions options = SynchronizationOptions.Default;
			FileSystemItem metaDataItem = DefaultMetadataItem;

			return Synchronizer.Synchronize( fileSystemEvents, fileSystemEventsUserData, synchronizationEvents, synchronizationEventsUserData, options, masterItemIndex, metaDataItem, items, null, filters );
		}

		public static SynchronizationResult Synchronize( FileSystemItem masterItem, SynchronizationOptions options, Filter[] filters, params FileSystemItem[] items ) {
			FileSystemEvents fileSystemEvents = FileSystemEvents.Empty;
			SynchronizationEvents synchronizationEvents = SynchronizationEvents.Empty;

			return Synchronize( fileSystemEvents, null, synchronizationEvents, null, masterItem, options, filters, items );
		}

		/// <summary>
		/// Resolves masterItem to its last matching position; with a null item list or a null
		/// masterItem the master stays -1 and Stage1 picks one.
		/// </summary>
		public static SynchronizationResult Synchronize( FileSystemEvents fileSystemEvents, object fileSystemEventsUserData, SynchronizationEvents synchronizationEvents, object synchronizationEventsUserData, FileSystemItem masterItem, SynchronizationOptions options, Filter[] filters, params FileSystemItem[] items ) {
			FileSystemItem metaDataItem = DefaultMetadataItem;
			int masterItemIndex = -1;

			SynchronizationResult synchronizationResult = SynchronizationResult.None;

			if ( ( items != null ) && ( masterItem != null ) ) {
				masterItemIndex = LastIndexOf( items, masterItem );
				if ( masterItemIndex < 0 ) {
					// This flag is kept and combined with whatever the full overload returns.
					synchronizationResult = SynchronizationResult.MasterItemNotFound;
				}
			}

			synchronizationResult |= Synchronize( fileSystemEvents, fileSystemEventsUserData, synchronizationEvents, synchronizationEventsUserData, options, masterItemIndex, metaDataItem, items, null, filters );

			return synchronizationResult;
		}

		/// <summary>
		/// Replaces null arguments with defaults, wraps the lists, sorts the irrelevant indexes in
		/// ascending order, creates the session, resets the overall counters, runs DoSynchronize
		/// and raises completion.
		/// </summary>
		public static SynchronizationResult Synchronize( FileSystemEvents fileSystemEvents, object fileSystemEventsUserData, SynchronizationEvents synchronizationEvents, object synchronizationEventsUserData, SynchronizationOptions options, int masterItemIndex, FileSystemItem metaDataItem, IList items, IList irrelevantItemIndexes, Filter[] filters ) {
			// Runs before any argument handling, so it applies to every public path except the
			// early exit of EasySynchronize.
			Licenser.VerifyLicense();

			SynchronizationResult synchronizationResult = SynchronizationResult.None;

			if ( fileSystemEvents == null ) {
				fileSystemEvents = FileSystemEvents.Empty;
			}

			if ( synchronizationEvents == null ) {
				synchronizationEvents = SynchronizationEvents.Empty;
			}

			WorkArrayList worklist;
			// A WorkArrayList argument is used in place, so Stage1's removals and folder-to-file
			// replacements change it. Any other IList is copied into a new list, so the caller's
			// array keeps its elements.
			if ( ( worklist = ( items as WorkArrayList ) ) == null ) {
				if ( items != null ) {
					worklist = new WorkArrayList( items );
				} else {
					worklist = new WorkArrayList( 1 );
				}
			}

			WorkArrayList irrelevantItemIndexesList;
			// The irrelevant index list is wrapped the same way; the sort that follows needs every
			// element to be an int, which the comparer compares.
			if ( ( irrelevantItemIndexesList = ( irrelevantItemIndexes as WorkArrayList ) ) == null ) {
				if ( irrelevantItemIndexes != null ) {
					irrelevantItemIndexesList = new WorkArrayList( irrelevantItemIndexes );
				} else {
					irrelevantItemIndexesList = new WorkArrayList( 1 );
				}
			}

			if ( options == null ) {
				options = SynchronizationOptions.Default;
			}

			if ( filters == null ) {
				filters = new Filter[0];
			}

			// sorting the indexes
			irrelevantItemIndexesList.Sort( AscendingIntComparer );

			// The session created here is passed to every later method; both event sinks and their
			// user data are bound to it.
			SynchronizationEventsSession session = synchronizationEvents.CreateSession( fileSystemEvents, fileSystemEventsUserData, null, synchronizationEventsUserData );

			// The overall counters are reset once per public call; DoSynchronize resets the
			// per-file counters on each pass.
			session.AllFilesItems.Processed = 0;
			session.AllFilesItems.Total = 0;
			session.AllFilesBytes.Processed = 0;
			session.AllFilesBytes.Total = 0;

			synchronizationResult |= DoSynchronize( session, options, masterItemIndex, metaDataItem, worklist, irrelevantItemIndexesList, filters );

			// Completion is raised even when a stage canceled.
			session.OnCompleted();

			return synchronizationResult;
		}

		/// <summary>
		/// Runs one synchronization of a set of items. It is called from the public overload and
		/// again for each group of files or subfolders during a folder run, with the same session
		/// each time. It returns the session's accumulated flags rather than only this run's flags.
		/// </summary>
		private static SynchronizationResult DoSynchronize( SynchronizationEventsSession session, SynchronizationOptions options, int masterItemIndex, FileSystemItem metaDataItem, WorkArrayList workItems, WorkArrayList workIrrelevantItemIndexes, Filter[] filters ) {
			bool proceed = true;

			int itemsCount = workItems.Count;

			// An out-of-range master is turned into "no master"; a negative index is already
			// treated that way.
			if ( masterItemIndex >= itemsCount ) {
				masterItemIndex = -1;
				session.SynchronizationResult |= SynchronizationResult.MasterItemNotFound;
			}

			// The stages read this copy, so event handlers that change session.Options do not
			// touch the caller's object.
			session.Options = (SynchronizationOptions)options.Clone();

			session.FilesItems.Processed = 0;
			session.FilesItems.Total = 0;

			session.FilesBytes.Processed = 0;
			session.FilesBytes.Total = 0;

			// Recorded before Stage1 may substitute the latest file for a missing master.
			bool masterItemWasSelected = ( masterItemIndex >= 0 );

			bool isAllFolder;
			// Stage1 can remove items, replace folders with files and move the master index;
			// isAllFolder comes back true only when every remaining item is a folder.
			masterItemIndex = Stage1MasterItem( session, session.Options, metaDataItem, workItems, workIrrelevantItemIndexes, masterItemIndex, out isAllFolder, out proceed, filters );
			if ( proceed == false ) {
				session.SynchronizationResult |= SynchronizationResult.Canceled;
				return session.SynchronizationResult;
			}

			FileSystemEvents fileSystemEvents = session.FileSystemEvents;
			object fileSystemEventsUserData = session.FileSystemEventsUserData;

			if ( isAllFolder == false ) {
				// A file run reached from inside a folder run does not add the file flag, since
				// FolderSynchronization is already set.
				if ( ( session.SynchronizationResult & SynchronizationResult.FolderSynchronization ) == 0 ) {
					session.SynchronizationResult |= SynchronizationResult.FileSynchronization;
				}

				// Metadata needs a session name (a non-zero checksum) and at least two items,
				// since a single item has nothing to reconcile.
				if ( ( options.UseMetaData == true ) && ( session.Name.Length > 0 ) && ( workItems.Count > 1 ) ) {
					proceed = LoadMetaData( session, session.Options, metaDataItem );
					if ( proceed == false ) {
						session.SynchronizationResult |= SynchronizationResult.Canceled;
						return session.SynchronizationResult;
					}
				}

				// By this point Stage1 has replaced each folder with a file or removed it, so
				// every element converts to AbstractFile.
				AbstractFile[] files = (AbstractFile[])workItems.ToArray( typeof( AbstractFile ) );

				itemsCount = files.Length;
				// These arrays share the file indexes: Stage2 fills the reasons, Stage3 the
				// actions, and CompareFileData the equality flags.
				SynchronizationConflictReason[] reasons = new SynchronizationConflictReason[itemsCount];
				SynchronizationAction[] actions = new SynchronizationAction[itemsCount];

				bool[] dataEqualsToMaster = new bool[itemsCount];

				bool retry = false;
				DateTime originalLastSynchrTime;

				// Repeats conflict resolution and analysis when the analysis handler picks a
				// different master; the new index is taken from AnalysisArgs.MasterFileIndex.
				do {
					masterItemIndex = Stage2ConflictResolution( session, session.Options, files, masterItemIndex, masterItemWasSelected, reasons, actions, dataEqualsToMaster, out proceed );
					if ( proceed == false ) {
						session.SynchronizationResult |= SynchronizationResult.Canceled;
						return session.SynchronizationResult;
					}

					// This is the date LoadMetaData left: DateTime.MaxValue when no date was read,
					// so that no file counts as modified since the last synchronization.
					originalLastSynchrTime = session.LastSynchronizationDate;

					// Stage3 returns the analysis cancel flag, and it is stored in isAllFolder; a
					// true value ends the loop, skips the file operations and adds Canceled below.
					isAllFolder = Stage3Analysis( session, session.Options, files, masterItemIndex, originalLastSynchrTime, actions, reasons, dataEqualsToMaster, out proceed, out retry );
					if ( retry == true ) {
						masterItemIndex = session.AnalysisArgs.MasterFileIndex;
					}
				} while ( ( isAllFolder == false ) && ( retry == true ) );

				if ( isAllFolder == false ) {
					Stage4FileOperations( session, session.Options, files, masterItemIndex, originalLastSynchrTime, actions, reasons );

					// Metadata is written only for real runs, with the date Stage4 has just set.
					if ( ( session.Options.PreviewOnly == false ) && ( session.Options.UseMetaData == true ) && ( session.Name.Length > 0 ) && ( files.Length > 1 ) ) {
						SaveMetaData( session, session.Options, metaDataItem, isAllFolder );
					}
				}

				if ( isAllFolder == true ) {
					session.SynchronizationResult |= SynchronizationResult.Canceled;
				}

				return session.SynchronizationResult;
			}// End of :: if (isAllFolder == false)


			// A top-level set of folders goes to SynchronizeFolders, which walks their contents. A
			// set of folders reached from inside a folder run is handled by
			// SynchronizeFolderEntities, which creates or deletes them.
			if ( session.IsAFolderSynchronization == false ) {
				SynchronizeFolders( session, options, masterItemIndex, metaDataItem, workItems, workIrrelevantItemIndexes, filters );

				// Inner per-file runs set FileSynchronization; it is cleared so that the top-level
				// result reports a folder run.
				session.SynchronizationResult &= ~SynchronizationResult.FileSynchronization;

				// When something was synchronized, NoActionTaken from unchanged file groups is
				// dropped. Example: two groups copied and one already equal gives
				// ItemsSynchronized without NoActionTaken.
				if ( ( session.SynchronizationResult & ( SynchronizationResult.ItemsSynchronized | SynchronizationResult.NoActionTaken ) ) == ( SynchronizationResult.ItemsSynchronized | SynchronizationResult.NoActionTaken ) ) {
					session.SynchronizationResult &= ~SynchronizationResult.NoActionTaken;
				}
			} else {
				SynchronizeFolderEntities( session, session.Options, masterItemIndex, metaDataItem, workItems, workIrrelevantItemIndexes, filters );
			}

			return session.SynchronizationResult;
		}

		/// <summary>
		/// Marks the session as a folder run and allocates one processed-file table per folder. It
		/// walks the master folder, or folder 0, first, then the other folders when needed; the
		/// tables let later walks skip files already handled as counterparts.
		/// </summary>
		private static void SynchronizeFolders( SynchronizationEventsSession session, SynchronizationOptions options, int masterFolderIndex, FileSystemItem metaDataItem, WorkArrayList folders, WorkArrayList workIrrelevantItemIndexes, Filter[] filters ) {
			session.IsAFolderSynchronization = true;
			session.SynchronizationResult |= SynchronizationResult.FolderSynchronization;

			if ( ( options.UseMetaData == true ) && ( session.Name.Length > 0 ) ) {
				int folderCount = folders.Count;
			}

			FileSystemEvents fileSystemEvents = session.FileSystemEvents;
			object fileSystemEventsUserData = session.FileSystemEventsUserData;

			bool abort = false;

			int numberOfFolders = folders.Count;
			WorkArrayList workArrayList = new WorkArrayList( folders.Count );

			int requestedMasterFolderIndex = masterFolderIndex;
			// Walking starts at folder 0 when no master was requested, but the original -1 is
			// passed on so each group of files still picks its own latest file as master.
			if ( masterFolderIndex < 0 ) {
				masterFolderIndex = 0;
			}

			// Stage4 records each handled file's full name in the table at that file's position,
			// so a later walk of that folder skips it.
			session.ProcessedContent = new Hashtable[numberOfFolders];
            Hashtable[] processedContent = session.ProcessedContent;

            for (int j = unchecked(processedContent.Length) - 1; j >= 0; j = checked(j - 1))
            {
                processedContent[j] = new Hashtable();
            }

            // Only reached when every item is a folder, so the cast holds.
            SynchronizeFolder(session, options, requestedMasterFolderIndex, metaDataItem, filters, folders, workArrayList, workIrrelevantItemIndexes, (AbstractFolder)folders[masterFolderIndex], masterFolderIndex, processedContent[masterFolderIndex], out abort);

			if ( abort ) {
				session.SynchronizationResult |= SynchronizationResult.Canceled;
				return;
			}

			// Files that exist only in a non-master folder are found only by walking that folder,
			// which matters when there is no master, when such files may be deleted, or when the
			// option asks for it.
			if ( options.ProcessUnnecessaryFolders || ( requestedMasterFolderIndex < 0 ) || options.AllowDeletions ) {
				for ( int j = 0; j < numberOfFolders; j++ ) {
					if ( j == masterFolderIndex ) {
						continue;
					}

					SynchronizeFolder( session, options, requestedMasterFolderIndex, metaDataItem, filters, folders, workArrayList, workIrrelevantItemIndexes, (AbstractFolder)folders[j], j, processedContent[j], out abort );
					if ( abort ) {
						session.SynchronizationResult |= SynchronizationResult.Canceled;
						return;
					}
				}
			}
		}

		/// <summary>
		/// For an existing folder, synchronizes the files of each subfolder and then the folder's
		/// own files; a missing folder only adds NoActionTaken.
		/// </summary>
		private static void SynchronizeFolder( SynchronizationEventsSession session, SynchronizationOptions options, int masterItemIndex, FileSystemItem metaDataItem, Filter[] filters, IList folders, WorkArrayList workArrayList, WorkArrayList workIrrelevantItemIndexes, AbstractFolder folder, int folderIndex, Hashtable processedContent, out bool abort ) {
			abort = false;

			FileSystemEvents fileSystemEvents = session.FileSystemEvents;
			object fileSystemEventsUserData = session.FileSystemEventsUserData;

			if ( folder.Exists ) {
				if ( options.RecurseIntoSubFolders ) {
					// Subfolders are listed with the same filters and handled from last to first,
					// each one before the folder's own files.
					AbstractFolder[] subFolders = folder.GetFolders( fileSystemEvents, fileSystemEventsUserData, true, (object[])filters );
					for ( int i = unchecked( subFolders.Length ) - 1; i >= 0; i = checked( i - 1 ) ) {
						AbstractFile[] files = subFolders[i].GetFiles( fileSystemEvents, fileSystemEventsUserData, false, (object[])filters );
						SynchronizeFolderFiles( session, options, masterItemIndex, metaDataItem, filters, folders, workArrayList, workIrrelevantItemIndexes, folderIndex, subFolders[i], files, processedContent, out abort );
						// An abort from a handler stops the remaining subfolders and the folder's
						// own files.
						if ( abort ) {
							return;
						}
					}
				}

				// The folder's own files are handled after all of its subfolders.
				AbstractFile[] allfiles = folder.GetFiles( fileSystemEvents, fileSystemEventsUserData, false, (object[])filters );
				SynchronizeFolderFiles( session, options, masterItemIndex, metaDataItem, filters, folders, workArrayList, workIrrelevantItemIndexes, folderIndex, folder, allfiles, processedContent, out abort );

				return;
			}

			session.SynchronizationResult |= SynchronizationResult.NoActionTaken;
		}

		/// <summary>
		/// For each file under folders[processingIndex], builds the group of same relative path
		/// items in every synchronized folder and runs DoSynchronize on it. When the files belong
		/// to a subfolder, the subfolders themselves are synchronized afterwards.
		/// </summary>
		private static void SynchronizeFolderFiles( SynchronizationEventsSession session, SynchronizationOptions options, int masterItemIndex, FileSystemItem metaDataItem, Filter[] filters, IList folders, WorkArrayList workArrayList, WorkArrayList workIrrelevantItemIndexes, int processingIndex, AbstractFolder folder, AbstractFile[] files, Hashtable processedContent, out bool abort ) {
			FileSystemEvents fileSystemEvents = session.FileSystemEvents;
			object fileSystemEventsUserData = session.FileSystemEventsUserData;

			abort = false;

			// Starts as a copy of the root folders and is moved down to the subfolder at the same
			// relative path.
			WorkArrayList fileItems = new WorkArrayList( folders );
			AbstractFolder f = null, folderToProcess = null;
			string nextFolderPartToProcess = string.Empty;

			f = folder;
			folderToProcess = (AbstractFolder)folders[processingIndex];
			// Builds the relative path by walking up to the root. Example: root R and folder R\a\b
			// give "b" and then "a\b"; for the root itself the path stays empty.
			while ( ( f != null ) && ( f.IsSameAs( folderToProcess ) == false ) ) {
				nextFolderPartToProcess = Path.Combine( f.Name, nextFolderPartToProcess );
				f = f.ParentFolder;
			}

			// Adjust each folder using the next folder part to process
			if ( nextFolderPartToProcess.Length > 0 ) {
				// Each root is replaced by its own subfolder at that relative path, so fileItems
				// lines up position by position with the synchronized folders.
				for ( int j = fileItems.Count - 1; j >= 0; j-- ) {
					folderToProcess = (AbstractFolder)fileItems[j];
					folderToProcess = folderToProcess.GetFolder( nextFolderPartToProcess );

					fileItems[j] = folderToProcess;
				}
			}

			FolderSynchronizationProgressionEventArgs sessionFolderProgressionProperties = session.FolderSynchronizationProgressionArgs;

			for ( int i = 0; i < files.Length; i++ ) {
				AbstractFile file = (AbstractFile)files[i];

				// Skips a file that an earlier walk already synchronized as a counterpart of
				// another folder's file.
				if ( processedContent.ContainsKey( file.FullName ) == true )
					continue;

				// The work list is reused: the other positions stay folders, and Stage1 turns them
				// into the file of the same name in each of them.
				workArrayList.Clear();
				workArrayList.AddRange( fileItems );
				workArrayList[processingIndex] = file;

				// The progression handler may replace the items, irrelevant indexes, options,
				// master, metadata item and filters for this file; Cancel skips the file and Abort
				// stops the walk after the completion event.
				if ( session.SynchronizationEvents.WantsFolderSynchronizationProgression == true ) {
					session.SetFolderProgressionArgs( file, workArrayList, options, true, masterItemIndex, metaDataItem, workIrrelevantItemIndexes, filters, false, false, false );
					session.OnFolderSynchronizationProgression();

					abort = sessionFolderProgressionProperties.Abort;

					workArrayList.Clear();
					workArrayList.AddRange( sessionFolderProgressionProperties.Items );

					// The handler's irrelevant indexes replace the shared list, so they also apply
					// to the files that follow.
					workIrrelevantItemIndexes.Clear();
					workIrrelevantItemIndexes.AddRange( sessionFolderProgressionProperties.IrrelevantItemIndexes );

					if ( ( false == sessionFolderProgressionProperties.Cancel ) && ( false == sessionFolderProgressionProperties.Abort ) ) {
						DoSynchronize( session, sessionFolderProgressionProperties.Options, sessionFolderProgressionProperties.MasterItemIndex, sessionFolderProgressionProperties.MetaDataItem, workArrayList, workIrrelevantItemIndexes, sessionFolderProgressionProperties.Filters );
					}
				} else {
					DoSynchronize( session, options, masterItemIndex, metaDataItem, workArrayList, workIrrelevantItemIndexes, filters );
				}

				// Completion is raised once per file, whether the file was synchronized, skipped
				// or aborted.
				session.OnCompleted();

				if ( abort ) {
					return;
				}
			}

			// For a subfolder, the group of subfolders is then synchronized as folders; since
			// IsAFolderSynchronization is now true, DoSynchronize sends them to
			// SynchronizeFolderEntities.
			if ( nextFolderPartToProcess.Length > 0 ) {
				// An empty subfolder still makes SynchronizeFolderEntities raise its analysis
				// event, even when all copies already exist.
				session.EmptyFolder = ( files.Length == 0 );

				DoSynchronize( session, options, masterItemIndex, metaDataItem, fileItems, workIrrelevantItemIndexes, filters );
			}
		}

		/// <summary>
		/// Chooses create or delete for each folder from the master's existence, raises the folder
		/// analysis event when there is work, then applies the actions unless this is a preview.
		/// </summary>
		private static void SynchronizeFolderEntities( SynchronizationEventsSession session, SynchronizationOptions options, int masterItemIndex, FileSystemItem metaDataItem, WorkArrayList workItems, WorkArrayList workIrrelevantItemIndexes, Filter[] filters ) {
			FileSystemEvents fileSystemEvents = session.FileSystemEvents;
			object fileSystemEventsUserData = session.FileSystemEventsUserData;

			bool actionRequired;
			AbstractFolder[] folders;
			SynchronizationAction[] folderActions;

			bool retry = false;

			do {
				actionRequired = false;
				// With no master, or with an existing master, any missing folder is created; only
				// a missing master turns the action into deletion of the others.
				SynchronizationAction action = SynchronizationAction.CreateOrOverwriteWithMaster;

				if ( masterItemIndex >= 0 ) {
					AbstractFolder master = (AbstractFolder)workItems[masterItemIndex];
					if ( false == master.Exists ) {
						action = SynchronizationAction.Delete;
					}
				}

				int numberOfItems = workItems.Count;
				folders = null;
				// A null destination always produces a new AbstractFolder array from the work
				// list.
				folders = (AbstractFolder[])CopyArray( folders, workItems, typeof( AbstractFolder ) );

				folderActions = new SynchronizationAction[numberOfItems];

				// The master gets None, and folders that already match keep the array's default
				// value, which the apply loop below ignores.
				for ( int index = unchecked(folders.Length) - 1; index >= 0; index = checked(index - 1) ) {
					if ( index == masterItemIndex ) {
						folderActions[index] = SynchronizationAction.None;
						continue;
					}

					AbstractFolder f = folders[index];
					if ( action == SynchronizationAction.Delete ) {
						if ( f.Exists == true ) {
							actionRequired = true;

							// With deletions disabled, the action becomes SuspendedDelete, which
							// is reported as SomeActionsSuspended.
							folderActions[index] = ( options.AllowDeletions == true ) ? SynchronizationAction.Delete : SynchronizationAction.SuspendedDelete;
						}
					} else {
						if ( f.Exists == false ) {
							actionRequired = true;

							// With creations disabled, the action becomes
							// SuspendedCreateOrOverwrite, which is reported the same way.
							folderActions[index] = ( options.AllowCreations == true ) ? SynchronizationAction.CreateOrOverwriteWithMaster : SynchronizationAction.SuspendedCreateOrOverwrite;
						}
					}
				}

				if ( ( actionRequired == false ) && ( session.EmptyFolder == true ) ) {
					actionRequired = true;
				}

				if ( actionRequired == true ) {
					// The handler receives the computed actions and the master index before
					// anything is applied.
					session.SetFolderOperationAnalysisArgs( folders, true, masterItemIndex, folderActions, false );
					session.OnFolderOperationAnalysis();

					retry = false;
				}
			} while ( retry == true );

			actionRequired = false;

			bool previewOnly;
			if ( previewOnly = session.Options.PreviewOnly ) {
				session.SynchronizationResult |= SynchronizationResult.Preview;
			}

			SynchronizationAction folderAction;
			for ( int index = 0, numberOfItems = folderActions.Length; index < numberOfItems; index++ ) {
				folderAction = folderActions[index];

				// Deletions and creations are counted as synchronized even in preview mode, where
				// only the Preview flag tells them apart.
				if ( folderAction == SynchronizationAction.Delete ) {
					if ( previewOnly == false ) {
						AbstractFolder f = folders[index];
						f.Delete( fileSystemEvents, fileSystemEventsUserData );
					}

					session.SynchronizationResult |= SynchronizationResult.ItemsSynchronized | SynchronizationResult.SomeItemsDeleted;
					actionRequired = true;
				} else if ( folderAction == SynchronizationAction.CreateOrOverwriteWithMaster ) {
					if ( previewOnly == false ) {
						AbstractFolder f = folders[index];
						f.Create( fileSystemEvents, fileSystemEventsUserData );
					}

					session.SynchronizationResult |= SynchronizationResult.ItemsSynchronized;
					actionRequired = true;
				} else if ( (int)folderAction < 0 ) {
					session.SynchronizationResult |= SynchronizationResult.SomeActionsSuspended;
				}
			}

			if ( actionRequired == false ) {
				session.SynchronizationResult |= SynchronizationResult.NoActionTaken;
			}
		}

		/// <summary>
		/// Adds the item's type name and full path, joined by "~" and encoded as UTF-16, to the
		/// running checksum, so the session name depends on which items are folded in and in what
		/// order.
		/// </summary>
		private static void CalculateChecksumFromItem( SynchronizationEventsSession session, ref uint checksum, FileSystemItem item ) {
			string entityInfo = string.Format( "{0}~{1}", item.GetType().FullName, item.FullName );
			byte[] buffer = Encoding.GetBytes( entityInfo );
			checksum = Checksums.CalculateAdler32Checksum( checksum, buffer, 0, buffer.Length );
		}

		/// <summary>
		/// A metadata folder yields a file named "_" + session name + ".xml" inside it; for
		/// example, name N gives "_N.xml". A metadata file is used as is, but not in folder runs.
		/// Any other type throws ArgumentException.
		/// </summary>
		private static AbstractFile MetaDataObtainFileFromFileSystemItem( SynchronizationEventsSession session, SynchronizationOptions options, FileSystemItem metaDataItem ) {
			AbstractFolder metaDataFolder;
			AbstractFile metaDataFile;

			if ( ( metaDataFolder = ( metaDataItem as AbstractFolder ) ) != null ) {
				string fileName = string.Format( "_{0}.xml", session.Name );
				metaDataFile = metaDataFolder.GetFile( session.FileSystemEvents, session.FileSystemEventsUserData, fileName );
			} else if ( ( metaDataFile = ( metaDataItem as AbstractFile ) ) != null ) {
				if ( session.IsAFolderSynchronization == true ) {
					throw new ArgumentException( "When performing folder synchronizations, the only supported locations for meta data are folders.", "metaDataItem" );
				}
			} else {
				throw new ArgumentException( "metaDataItem is neither an AbstractFile nor an AbstractFolder", "metaDataItem" );
			}

			return metaDataFile;
		}

		/// <summary>
		/// Resets the last date to MaxValue and raises the loading event, which can cancel or
		/// supply its own XmlReader. Otherwise it opens the metadata file if it exists and reads
		/// the date under an element named after the session. MetadataLoaded is set only when a
		/// date was read.
		/// </summary>
		private static bool LoadMetaData( SynchronizationEventsSession session, SynchronizationOptions options, FileSystemItem metaDataItem ) {
			session.LastSynchronizationDate = DateTime.MaxValue;
			session.LastSynchronizationChecksums = null;

			SynchronizationMetaDataLoadEventArgs sessionMetaDataLoadProperties = session.MetaDataLoadArgs;

			sessionMetaDataLoadProperties.MetaDataItem = metaDataItem;
			sessionMetaDataLoadProperties.MetaDataFile = null;
			sessionMetaDataLoadProperties.MetaDataXmlReader = null;
			sessionMetaDataLoadProperties.MetaDataXmlWriter = null;
			// A handler sets this to false to read the data itself; the component then only raises
			// the events.
			sessionMetaDataLoadProperties.ComponentAccessesMetaDataFileData = true;
			sessionMetaDataLoadProperties.Cancel = false;

			session.OnLoadingMetaData();

			if ( sessionMetaDataLoadProperties.Cancel == true ) {
				return false;
			}

			AbstractFile metaDataFile;
			Stream stream;

			XmlReader xmlReader = sessionMetaDataLoadProperties.MetaDataXmlReader;
			XmlTextReader xmlTextReader = null;

			if ( ( xmlReader == null ) && ( metaDataItem != null ) ) {
				metaDataFile = MetaDataObtainFileFromFileSystemItem( session, options, metaDataItem );

				sessionMetaDataLoadProperties.MetaDataFile = metaDataFile;

				if ( ( metaDataFile != null ) && ( metaDataFile.Exists == true ) ) {
					stream = metaDataFile.OpenRead( session.FileSystemEvents, session.FileSystemEventsUserData, FileShare.Read | FileShare.Write | FileShare.Inheritable );
					xmlReader = xmlTextReader = new XmlTextReader( stream );
					// A null XmlResolver keeps the reader from fetching external DTDs or entities
					// named in the file.
					xmlTextReader.XmlResolver = null;
					sessionMetaDataLoadProperties.MetaDataXmlReader = xmlReader;
				}
			}

			if ( ( sessionMetaDataLoadProperties.ComponentAccessesMetaDataFileData == true ) && ( xmlReader != null ) ) {
				try {
					// Expects a root element named after the session with a SynchronizationDateUtc
					// child that holds a UTC file time as an Int64. A different root throws
					// XmlException, which is caught, and the date stays MaxValue.
					xmlReader.ReadStartElement( session.Name );
					do {
						if ( ( xmlReader.IsStartElement() == true ) && ( xmlReader.Name.Equals( "SynchronizationDateUtc" ) ) ) {
							string dateTimeString = xmlReader.ReadString();
							long fileTime = Convert.ToInt64( dateTimeString );
							session.LastSynchronizationDate = DateTime.FromFileTimeUtc( fileTime );

							// Stored as local time, since Stage2 compares it with the files'
							// LastWriteDateTime.
							session.LastSynchronizationDate = session.LastSynchronizationDate.ToLocalTime();
						}

						// Skip moves past the current node and its subtree, so the loop walks
						// sibling elements until the session's end element or end of file.
						xmlReader.Skip();
					} while ( ( false == xmlReader.EOF ) && ( ( xmlReader.NodeType != XmlNodeType.EndElement ) || ( false == xmlReader.Name.Equals( session.Name ) ) ) );
				}
				catch ( XmlException ) {
					;
				}
			}

			// Raised before the reader is closed, so a handler can still use it.
			session.OnMetaDataLoaded();

			// Only a reader created here is closed; a reader supplied by a handler stays open.
			if ( xmlTextReader != null ) {
				xmlTextReader.Close();
			}

			// Still MaxValue means no date was read, so MetadataLoaded is not set.
			if ( session.LastSynchronizationDate != DateTime.MaxValue ) {
				session.SynchronizationResult |= SynchronizationResult.MetadataLoaded;
			}

			return ( sessionMetaDataLoadProperties.Cancel == false );
		}

		/// <summary>
		/// Raises the saving event, which may supply its own XmlWriter. Otherwise it opens or
		/// creates the metadata file and writes, as UTF-16 indented XML, a session-named element
		/// holding the last synchronization date as a UTC file time; the read loop in LoadMetaData
		/// expects this layout.
		/// </summary>
		private static void SaveMetaData( SynchronizationEventsSession session, SynchronizationOptions options, FileSystemItem metaDataItem, bool folderOperation ) {
			AbstractFile metaDataFile;
			Stream stream;

			SynchronizationMetaDataEventArgs sessionMetaDataSaveProperties = session.MetaDataSaveArgs;

			sessionMetaDataSaveProperties.MetaDataItem = metaDataItem;
			sessionMetaDataSaveProperties.MetaDataXmlReader = null;
			sessionMetaDataSaveProperties.MetaDataXmlWriter = null;

			session.OnSavingMetaData();

			XmlWriter xmlWriter = sessionMetaDataSaveProperties.MetaDataXmlWriter;
			XmlTextWriter xmlTextWriter = null;

			if ( ( xmlWriter == null ) && ( metaDataItem != null ) ) {
				metaDataFile = MetaDataObtainFileFromFileSystemItem( session, options, metaDataItem );
				sessionMetaDataSaveProperties.MetaDataFile = metaDataFile;

				// An existing file is opened for writing; otherwise a new one is created.
				if ( metaDataFile.Exists == true ) {
					stream = metaDataFile.OpenWrite( session.FileSystemEvents, session.FileSystemEventsUserData, true, FileShare.Read | FileShare.Write | FileShare.Inheritable );
				} else {
					stream = metaDataFile.CreateWrite( session.FileSystemEvents, session.FileSystemEventsUserData, FileShare.Read | FileShare.Write | FileShare.Inheritable );
				}

				xmlWriter = xmlTextWriter = new XmlTextWriter( stream, Encoding.Unicode );
				sessionMetaDataSaveProperties.MetaDataXmlWriter = xmlWriter;

				xmlTextWriter.Formatting = Formatting.Indented;
				xmlTextWriter.Indentation = 4;
				xmlTextWriter.WriteStartDocument();
			}

			// The flag is not reset here, so it keeps the value the load handler left, or the
			// value set during saving.
			if ( ( sessionMetaDataSaveProperties.ComponentAccessesMetaDataFileData == true ) && ( xmlWriter != null ) ) {
				xmlWriter.WriteStartElement( session.Name );

				// ToFileTimeUtc converts the local date set by Stage4 back to UTC, the inverse of
				// the conversion on load.
				string dateTimeString = session.LastSynchronizationDate.ToFileTimeUtc().ToString();
				xmlWriter.WriteElementString( "SynchronizationDateUtc", dateTimeString );

				xmlWriter.WriteEndElement();

				xmlWriter.Flush();
			}

			// Raised before the writer is closed; only a writer created here is closed.
			session.OnMetaDataSaved();

			if ( xmlTextWriter != null ) {
				xmlTextWriter.Close();
			}
		}

		/// <summary>
		/// Works in three passes. The first refreshes and filters items, dropping filtered ones and
		/// non-items. The second folds each file into the checksum and tracks the latest relevant
		/// file. When files and folders are mixed, the third replaces each folder with its file of
		/// the same name, or drops the folder. The returned index is the requested master or,
		/// failing that, the latest file.
		/// </summary>
		private static int Stage1MasterItem( SynchronizationEventsSession session, SynchronizationOptions options, FileSystemItem metaDataItem, ArrayList items, ArrayList irrelevantItemIndexes, int masterItemIndex, out bool allFolder, out bool proceed, Filter[] filters ) {
			proceed = true;

			int itemCount, latestFileIndex = -1;
			bool foundAFolder = false;
			allFolder = true;
			DateTime latestWriteDateTime = DateTime.MinValue;
			uint checksum = 0;

			AbstractFile file, lastFileFound = null;
			FileSystemItem item;
			AbstractFolder folder;

			bool result;
			bool masterItemWasFiltered = false;
			bool calculateChecksum = true;

			bool performRefresh = options.PerformRefresh;
			bool masterItemIndexIsInvalid = ( masterItemIndex < 0 );

			FileSystemEvents fileSystemEvents = session.FileSystemEvents;
			object fileSystemEventsUserData = session.FileSystemEventsUserData;

			// Going backward, RemoveItemFromWorkList only shifts positions already visited.
			// Example: items [F0,F1,F2] with master 2; dropping F0 makes the master 1.
			for ( itemCount = items.Count - 1; itemCount >= 0; itemCount-- ) {
				item = items[itemCount] as FileSystemItem;

				result = PerformFirstPassOnItem( session, fileSystemEvents, fileSystemEventsUserData, item, performRefresh, ref checksum, filters );
				if ( result == true ) {
					// Folders are kept for the third pass; anything that is neither a file nor a
					// folder is dropped.
					if ( ( item is AbstractFile ) == false ) {
						if ( item is AbstractFolder ) {
							if ( masterItemIndex == itemCount ) {
								// A requested master that is a folder cannot serve as the name
								// source, so the third pass takes lastFileFound's name instead.
								masterItemWasFiltered = true;
							}

							foundAFolder = true;
						} else {
							result = false;
						}
					}
				} else {
					session.SynchronizationResult |= SynchronizationResult.SomeItemsFiltered;
				}

				if ( result == false ) {
					RemoveItemFromWorkList( itemCount, items, irrelevantItemIndexes );

					// A dropped master leaves no master, and the latest file is chosen later.
					if ( itemCount == masterItemIndex ) {
						masterItemIndex = -1;
						masterItemIndexIsInvalid = true;
					} else if ( itemCount < masterItemIndex ) {
						masterItemIndex--;
					}
				}
			} // End of :: iterate through items to find any items that do not pass the filter

			// Because the pass runs backward, lastFileFound ends as the lowest-position file.
			for ( itemCount = items.Count - 1; itemCount >= 0; itemCount-- ) {
				if ( ( file = items[itemCount] as AbstractFile ) != null ) {
					lastFileFound = file;
					allFolder = false;

					if ( calculateChecksum == true ) {
						CalculateChecksumFromItem( session, ref checksum, file );
					}

					// Irrelevant positions are never considered, so an irrelevant item never
					// becomes the automatic master.
					UpdateLatestFileIndex( session, file, itemCount, irrelevantItemIndexes, ref latestFileIndex, ref latestWriteDateTime );
				}
			}

			if ( masterItemIndexIsInvalid == true ) {
				masterItemIndex = latestFileIndex;
			}

			// An empty list is treated as a file run with zero files.
			if ( items.Count <= 0 ) {
				allFolder = false;
			}

			if ( allFolder == false ) {
				if ( foundAFolder == true ) {
					AbstractFile sourceFile;
					GetSynchronizationFileFromFolderEventArgs sessionGetFileFromFolderProperties = session.GetFileFromFolderArgs;

					// The master's name is preferred; otherwise the first remaining file's name is
					// used to look inside each folder.
					if ( ( masterItemIndex >= 0 ) && ( masterItemWasFiltered == false ) ) {
						sourceFile = (AbstractFile)items[masterItemIndex];
					} else {
						sourceFile = lastFileFound;
					}

					// The event arguments receive a snapshot array of the current items and the
					// master index.
					session.SetGetFileFromFolderArgs( (FileSystemItem[])items.ToArray( typeof( FileSystemItem ) ), false, masterItemIndex, null, null );

					string sourceFileName;
					if ( sourceFile != null ) {
						sourceFileName = sourceFile.Name;
					} else {
						sourceFileName = null;
					}

					for ( itemCount = items.Count - 1; itemCount >= 0; itemCount-- ) {
						if ( ( folder = items[itemCount] as AbstractFolder ) != null ) {
							if ( sourceFileName != null ) {
								file = folder.GetFile( fileSystemEvents, fileSystemEventsUserData, sourceFileName );
							} else {
								file = null;
							}

							session.SetGetFileFromFolderArgs( folder, file );
							session.OnGettingSynchronizationFileFromFolder();

							// A file returned by the handler, or the default lookup result it
							// leaves, replaces the folder at the same position.
							if ( ( file = sessionGetFileFromFolderProperties.SynchronizationFile ) != null ) {
								items[itemCount] = file;

								if ( calculateChecksum == true ) {
									CalculateChecksumFromItem( session, ref checksum, file );
								}

								UpdateLatestFileIndex( session, file, itemCount, irrelevantItemIndexes, ref latestFileIndex, ref latestWriteDateTime );
							} else {
								if ( itemCount == masterItemIndex ) {
									masterItemIndex = -1;
									masterItemIndexIsInvalid = true;
								} else if ( itemCount < masterItemIndex ) {
									masterItemIndex--;
								}

								// Removing a lower position shifts the latest index down by one;
								// higher positions are unaffected.
								if ( latestFileIndex > itemCount ) {
									latestFileIndex--;
								}

								RemoveItemFromWorkList( itemCount, items, irrelevantItemIndexes );
							}
						}
					}
				} // End of :: if (foundAFolder == true)

				// When the master was dropped or was never set, the latest file found in either
				// pass becomes the master.
				if ( masterItemIndexIsInvalid == true || masterItemIndex < 0 ) {
					masterItemIndex = latestFileIndex;
				}
			} // End of :: if (allFolder == false)

			if ( calculateChecksum == true ) {
				if ( checksum != 0 ) {
					// When no file was folded in, the checksum stays 0 and the name is empty,
					// which turns off metadata loading and saving.
					session.Name = string.Format( "XceedSync_{0:X8}", checksum );
				} else {
					session.Name = string.Empty;
				}
			}

			return masterItemIndex;
		}

		/// <summary>
		/// Needs the irrelevant index list in ascending order, as the full Synchronize leaves it.
		/// Going from the end, indexes above the removed one drop by one, an equal one is removed,
		/// and the loop stops at the first lower one. Example: [1,3,5] with index 3 removed gives
		/// [1,4].
		/// </summary>
		private static void RemoveItemFromWorkList( int index, IList items, IList irrelevantItemIndexes ) {
			for ( int irrelevantItemIndexesCount = irrelevantItemIndexes.Count - 1; irrelevantItemIndexesCount >= 0; irrelevantItemIndexesCount-- ) {
				int irrelevantItemIndex = (int)irrelevantItemIndexes[irrelevantItemIndexesCount];
				if ( irrelevantItemIndex > index ) {
					irrelevantItemIndexes[irrelevantItemIndexesCount] = irrelevantItemIndex - 1;
				} else if ( irrelevantItemIndex == index ) {
					irrelevantItemIndexes.RemoveAt( irrelevantItemIndexesCount );
				} else {
					break;
				}
			}

			items.RemoveAt( index );
		}

		/// <summary>
		/// Fills dataEqualToMaster, then marks each file as modified since the last
		/// synchronization, newer than an existing master, or same date with different data. When
		/// all files match the master it clears the master and reports AllFilesEqual; otherwise, if
		/// any file conflicts, the Conflict event may choose the master or cancel.
		/// </summary>
		private static int Stage2ConflictResolution( SynchronizationEventsSession session, SynchronizationOptions options, AbstractFile[] files, int masterItemIndex, bool manualMasterItemIndex, SynchronizationConflictReason[] reasons, SynchronizationAction[] actions, bool[] dataEqualToMaster, out bool proceed ) {
			int conflictedFilesCount = 0;

			int modifiedAfterLastSynchrCount = 0, conflictedFilesIndex = 0;

			bool cancel = false;
			bool dataEqualsToMaster;
			DateTime lastWriteDateTime, masterLastWriteDateTime;
			DateTime lastSynchrTime = session.LastSynchronizationDate;

			bool allSameAsMaster = true;
			proceed = true;

			AbstractFile file, masterFile;
			bool sameLastWriteTimeAsMaster, masterExists;

			if ( masterItemIndex >= 0 ) {
				masterFile = files[masterItemIndex];
				masterLastWriteDateTime = masterFile.LastWriteDateTime;
				masterExists = masterFile.Exists;
			} else {
				masterFile = null;
				masterLastWriteDateTime = DateTime.MinValue;
				masterExists = false;
			}

			CompareFileData( session, options, masterItemIndex, files, dataEqualToMaster );

			for ( int i = unchecked(files.Length) - 1; i >= 0; i = checked(i - 1) ) {
				file = files[i];
				reasons[i] = SynchronizationConflictReason.NoConflict;
				actions[i] = SynchronizationAction.Process;

				conflictedFilesIndex = 0;
				lastWriteDateTime = file.LastWriteDateTime;
				dataEqualsToMaster = dataEqualToMaster[i];

				// With a last date of MaxValue (no metadata), no file qualifies.
				if ( lastWriteDateTime > lastSynchrTime ) {
					reasons[i] |= SynchronizationConflictReason.ModifiedAfterLastSynchronization;
					conflictedFilesIndex = conflictedFilesIndex + 1;
					modifiedAfterLastSynchrCount = modifiedAfterLastSynchrCount + 1;
				}

				if ( i != masterItemIndex ) {
					// Without a master, masterExists is false, so this reason is never set.
					if ( lastWriteDateTime > masterLastWriteDateTime ) {
						if ( masterExists == true ) {
							reasons[i] |= SynchronizationConflictReason.MoreRecentThanMaster;
							conflictedFilesIndex = conflictedFilesIndex + 1;
						}
					}

					sameLastWriteTimeAsMaster = ( lastWriteDateTime == masterLastWriteDateTime );
					if ( ( sameLastWriteTimeAsMaster == true ) && ( dataEqualsToMaster == false ) ) {
						reasons[i] |= SynchronizationConflictReason.SameDateAsMasterDifferentData;
						conflictedFilesIndex = conflictedFilesIndex + 1;
					}
				} else {
					sameLastWriteTimeAsMaster = true;
				}

				// All files must have the same data and the same write time as the master for the
				// run to be skipped as already synchronized.
				allSameAsMaster = allSameAsMaster && dataEqualsToMaster && sameLastWriteTimeAsMaster;

				if ( conflictedFilesIndex > 0 ) {
					conflictedFilesCount = conflictedFilesCount + 1;
				}
			}

			// A file that has been modified after the chosen master file, 
			// and is the only file modified after the last synchronization
			// date is not really in conflict.
			// (In the case where the file was the master file, it can be
			// matching the current time, so it is ok too)
			if ( ( masterItemIndex >= 0 ) && ( ( reasons[masterItemIndex] & SynchronizationConflictReason.ModifiedAfterLastSynchronization ) != 0 ) && ( modifiedAfterLastSynchrCount <= 1 ) ) {
				// Example: three files where only the master changed since the last run; its
				// single reason is cleared and the conflict count drops from 1 to 0, so no
				// Conflict event is raised.
				reasons[masterItemIndex] &= ~SynchronizationConflictReason.ModifiedAfterLastSynchronization;
				if ( (int)reasons[masterItemIndex] == 0 ) {
					conflictedFilesCount = conflictedFilesCount - 1;
				}
			}

			if ( allSameAsMaster == true ) {
				// No need to proceed, all files are identical
				if ( files.Length != 1 ) {
					// With several identical files there is no master, so Stage3 sets every action
					// to None; a single file keeps index 0.
					masterItemIndex = -1;
				} else {
					masterItemIndex = 0;
				}

				session.SynchronizationResult |= SynchronizationResult.ItemsSynchronized | SynchronizationResult.AllFilesEqual;
			} else {
				SynchronizationConflictEventArgs sessionConflictProperties = session.ConflictArgs;

				cancel = false;

				if ( conflictedFilesCount > 0 ) {
					int propMasterItemIndex;
					// Without automatic resolution, the master is cleared to -1 unless a Conflict
					// handler returns one, and Stage3 then takes no action.
					if ( options.AutoConflictResolution ) {
						propMasterItemIndex = masterItemIndex;
					} else {
						propMasterItemIndex = -1;
					}

					if ( session.SynchronizationEvents.WantsConflict == true ) {
						session.SetConflictArgs( files, true, reasons, false, actions, false, masterItemIndex, propMasterItemIndex, cancel );
						propMasterItemIndex = session.OnConflict();
						cancel = sessionConflictProperties.Cancel;
					}

					masterItemIndex = propMasterItemIndex;
				}

				// Cancel the conflict resolution
				if ( cancel == true ) {
					// Cancel makes DoSynchronize stop with the Canceled flag.
					proceed = false;
				}
			}

			return masterItemIndex;
		}

		/// <summary>
		/// Decides for each file whether its data equals the master's. Cheap checks come first
		/// (null, same item, existence, size); the files still left are compared byte by byte when
		/// the option or the CompareFileData handler asks for it.
		/// </summary>
		private static void CompareFileData( SynchronizationEventsSession session, SynchronizationOptions options, int masterFileIndex, AbstractFile[] files, bool[] dataEqualToMaster ) {
			SynchronizationCompareFileDataEventArgs sessionCompareFileContentProperties = session.CompareFileDataArgs;

			int count = files.Length;
			// Zero or one file needs no comparison; a lone file is equal to itself.
			if ( count <= 1 ) {
				if ( count == 1 ) {
					dataEqualToMaster[0] = true;
				}
				return;
			}

			AbstractFile file, masterFile;
			object[] filesToValidate = new object[count];
			Array.Copy( files, filesToValidate, count );

			masterFile = ( masterFileIndex >= 0 ) ? files[masterFileIndex] : null;

			for ( int i = unchecked( filesToValidate.Length ) - 1; i >= 0; i = checked( i - 1 ) ) {
				dataEqualToMaster[i] = false;

				file = (AbstractFile)filesToValidate[i];

				// If one of the item is null, then they are either equal or not
				if ( ( masterFile == null ) || ( file == null ) ) {
					// With no master, every non-null file is marked unequal and leaves the
					// candidate list.
					dataEqualToMaster[i] = ( ( masterFile == null ) && ( file == null ) );
					filesToValidate[i] = null;
					count = count - 1;
					continue;
				}

				// If both items are equal, then they are both the same
				if ( file.IsSameAs( masterFile ) == true ) {
					dataEqualToMaster[i] = true;
					filesToValidate[i] = null;
					count--;
					continue;
				}

				// fileExists describes the master; two missing files count as equal.
				bool fileExists = masterFile.Exists;
				bool otherFileExists = file.Exists;

				// If only one of the file exists, then see first
				// if both were equal or non-existing, then to
				// not perform the operation.
				if ( ( fileExists == false ) || ( otherFileExists == false ) ) {
					dataEqualToMaster[i] = ( fileExists == otherFileExists );
					filesToValidate[i] = null;
					count--;
					continue;
				}

				// Files of different sizes cannot hold the same data
				if ( masterFile.Size != file.Size ) {
					dataEqualToMaster[i] = false;
					filesToValidate[i] = null;
					count--;
					continue;
				}
			}

			// Here count is the number of candidates that passed the cheap checks and still need a
			// byte comparison.
			sessionCompareFileContentProperties.ComponentComparesFiles = ( options.CompareFileData && count > 0 );

			if ( session.SynchronizationEvents.WantsCompareFileData == true ) {
				// The handler may turn the byte comparison on or off and remove candidates by
				// nulling FilesToCompare entries.
				session.SetCompareFileDataArgs( sessionCompareFileContentProperties.ComponentComparesFiles, dataEqualToMaster, false, files, true, filesToValidate, true, masterFileIndex );

				session.OnCompareFileData();

				if ( sessionCompareFileContentProperties.ComponentComparesFiles == true ) {
					// Recounts from the handler's list; if none remain, the byte comparison is
					// switched off.
					count = filesToValidate.Length;
					for ( int i = unchecked( filesToValidate.Length ) - 1; i >= 0; i = checked( i - 1 ) ) {
						if ( sessionCompareFileContentProperties.FilesToCompare[i] == null ) {
							filesToValidate[i] = null;
							count = count - 1;
						}
					}
					if ( count <= 0 ) {
						sessionCompareFileContentProperties.ComponentComparesFiles = false;
					}
				}
			}

			if ( sessionCompareFileContentProperties.ComponentComparesFiles == true ) {
				Stream masterSource = null, compareSource = null;
				FileShare fileShare;
				int b, otherFileIndexesWhoAreStillValid, checkPercentageComputeCount = 0;

				// Only the master's size is added to the byte total, since each master byte is
				// read once however many candidates there are.
				session.AddFilesBytesToProcess( masterFile.Size );

				fileShare = FileShare.Read;
				try {
					masterSource = masterFile.OpenRead( fileShare );

					for ( int i = unchecked( filesToValidate.Length ) - 1; i >= 0; i = checked( i - 1 ) ) {
						file = (AbstractFile)filesToValidate[i];
						if ( file != null ) {
							// Each candidate starts as equal and is marked unequal on its first
							// differing byte or on an exception.
							dataEqualToMaster[i] = true;

							filesToValidate[i] = null;
							// The open stream takes the file's slot, so the finally block can
							// close whatever is still open.
							filesToValidate[i] = file.OpenRead( fileShare );
						}
					}

					do {
						// ReadByte returns -1 at the end; since the sizes are equal, matching
						// files reach -1 together and stay equal.
						b = masterSource.ReadByte();

						for ( int i = unchecked(filesToValidate.Length) - 1; i >= 0; i = checked(i - 1) ) {
							compareSource = (Stream)filesToValidate[i];
							if ( compareSource != null ) {
								otherFileIndexesWhoAreStillValid = compareSource.ReadByte();
								// A mismatching candidate is closed and removed; the loop ends at
								// the master's end or when no candidate is left.
								if ( b != otherFileIndexesWhoAreStillValid ) {
									dataEqualToMaster[i] = false;

									filesToValidate[i] = null;
									count = count - 1;

									compareSource.Close();
								}
							}
						}

						// Progress is reported about every 32768 master bytes.
						if ( checkPercentageComputeCount >= 32768 ) {
							session.OnProgression( checkPercentageComputeCount, 0 );
							checkPercentageComputeCount = 0;
						}

						checkPercentageComputeCount = checkPercentageComputeCount + 1;

					} while ( ( -1 != b ) && ( count > 0 ) );
				}
				catch ( Exception ) {
					// Exceptions could be ignored safely, they
					// mean that the comparison could not be done
					for ( int i = unchecked( filesToValidate.Length ) - 1; i >= 0; i = checked( i - 1 ) ) {
						// On an error, every candidate still open is marked unequal, including
						// those that matched up to that point.
						object item = filesToValidate[i];
						if ( item != null ) {
							dataEqualToMaster[i] = false;
						}
					}
				} finally {
					if ( masterSource != null ) {
						masterSource.Close();
						masterSource = null;
					}

					// Closes the streams that stayed open because they matched to the end, on
					// success and on failure alike.
					for ( int i = unchecked( filesToValidate.Length ) - 1; i >= 0; i = checked( i - 1 ) ) {
						compareSource = filesToValidate[i] as Stream;
						if ( compareSource != null ) {
							compareSource.Close();
							compareSource = null;
						}
					}
				}

				session.OnCompleted();
			}
		}

		/// <summary>
		/// Skips irrelevant positions. The first file seen becomes the latest, and a later one
		/// replaces it only when strictly newer, so ties keep the first file visited. Example:
		/// positions visited 2,1,0 with times 10:00, 11:00, 11:00 pick 1.
		/// </summary>
		private static void UpdateLatestFileIndex( SynchronizationEventsSession session, AbstractFile file, int currentIndex, ArrayList irrelevantItemIndexes, ref int latestFileIndex, ref DateTime latestWriteDateTime ) {
			if ( irrelevantItemIndexes.Contains( currentIndex ) == true ) {
				return;
			}

			DateTime lastWriteDateTime = file.LastWriteDateTime;
			// Revisiting the same position, after a folder was replaced by its file, leaves the
			// latest file unchanged.
			if ( ( latestFileIndex >= 0 ) && ( latestFileIndex != currentIndex ) ) {
				if ( lastWriteDateTime > latestWriteDateTime ) {
					latestFileIndex = currentIndex;
					latestWriteDateTime = lastWriteDateTime;
				}
			} else if ( latestFileIndex != currentIndex ) {
				latestFileIndex = currentIndex;
				latestWriteDateTime = lastWriteDateTime;
			}
		}

		/// <summary>
		/// Sets one action per file for the chosen master, raises the Analysis event, and sets
		/// retry when the handler changed the master. The return value is the handler's cancel
		/// flag, or false when no handler wants the event.
		/// </summary>
		private static bool Stage3Analysis( SynchronizationEventsSession session, SynchronizationOptions options, AbstractFile[] files, int masterFileIndex, DateTime lastSynchronizationDate, SynchronizationAction[] actions, SynchronizationConflictReason[] reasons, bool[] dataEqualToMaster, out bool proceed, out bool retry ) {
			retry = false;

			bool hasAMasterFile = masterFileIndex >= 0;

			bool cancel = false;

			AbstractFile file, masterFile;
			SynchronizationAnalysisEventArgs sessionAnalysisProperties;

			proceed = hasAMasterFile;

			if ( hasAMasterFile == true ) {
				masterFile = files[masterFileIndex];
				if ( masterFile.Exists == true ) {
					for ( int i = 0, fileCount = files.Length; i < fileCount; i++ ) {
						// Stage2 starts every action at Process, so entries already set to None
						// are left alone.
						if ( actions[i] != SynchronizationAction.None ) {
							if ( i == masterFileIndex ) {
								actions[i] = SynchronizationAction.None;
							} else {
								file = files[i];

								if ( true == dataEqualToMaster[i] ) {
									// Files with equal data only receive the master's properties,
									// not a full copy.
									actions[i] = SynchronizationAction.OverwriteAttributesOnly;
								} else if ( options.AllowCreations == true || file.Exists == true ) {
									// A missing target is created only when creations are allowed;
									// an existing target is always overwritten.
									actions[i] = SynchronizationAction.CreateOrOverwriteWithMaster;
								} else {
									actions[i] = SynchronizationAction.SuspendedCreateOrOverwrite;
								}
							}
						}
					} // End of :: iterate through files in a collection
				} else {
					// The master file no longer exists: the other existing files are deleted
					for ( int i = 0, fileCount = files.Length; i < fileCount; i++ ) {

						if ( actions[i] != SynchronizationAction.None ) {
							if ( i == masterFileIndex ) {
								actions[i] = SynchronizationAction.None;
							} else {
								file = files[i];
								// Files already missing need nothing when the master is gone.
								if ( file.Exists == true ) {
									if ( options.AllowDeletions == true ) {
										actions[i] = SynchronizationAction.Delete;
									} else {
										actions[i] = SynchronizationAction.SuspendedDelete;
									}
								} else {
									actions[i] = SynchronizationAction.None;
								}
							}
						}
					} // End of :: iterate through files in a collection
				}
			} else {
				// No master file: no action is taken on any file
				masterFile = null;
				for ( int i = unchecked( actions.Length ) - 1; i >= 0; i = checked( i - 1 ) )
					actions[i] = SynchronizationAction.None;
			}

			proceed = ( proceed && files.Length > 1 && options.PreviewOnly == false );

			if ( session.SynchronizationEvents.WantsAnalysis == true ) {
				sessionAnalysisProperties = session.AnalysisArgs;

				cancel = false;

				session.SetAnalysisArgs( files, true, masterFileIndex, actions, false, reasons, false, cancel );

				cancel = session.OnAnalysis();

				// A different master index makes DoSynchronize rerun conflict resolution and
				// analysis with it.
				retry = ( masterFileIndex != sessionAnalysisProperties.MasterFileIndex );
			}

			return cancel;
		}

		/// <summary>
		/// Flags conflicts and a missing master, records processed files for folder runs, and
		/// applies each action. All copy targets are gathered into one MirroredFiles so the master
		/// is copied once. It then sets NoActionTaken when nothing was done and stores the new last
		/// synchronization date for SaveMetaData.
		/// </summary>
		private static void Stage4FileOperations( SynchronizationEventsSession session, SynchronizationOptions options, AbstractFile[] files, int masterFileIndex, DateTime lastSynchronizationDate, SynchronizationAction[] actions, SynchronizationConflictReason[] reasons ) {
			int fileCount = files.Length;
			bool membersProcessed = false;

			FileSystemEvents fileSystemEvents = session.FileSystemEvents;
			object fileSystemEventsUserData = session.FileSystemEventsUserData;

			SynchronizationConflictReason reason;
			for ( int i = unchecked( reasons.Length ) - 1; i >= 0; i = checked( i - 1 ) ) {
				reason = reasons[i];
				if ( (int)reason != 0 ) {
					session.SynchronizationResult |= SynchronizationResult.ConflictsDetected;
				}
			}

			AbstractFile masterFile;
			if ( masterFileIndex >= 0 ) {
				masterFile = files[masterFileIndex];
			} else {
				masterFile = null;
				session.SynchronizationResult |= SynchronizationResult.NoMasterItemChosen;
			}

			AbstractFile file;
			MirroredFiles mirroredFiles = null;
			session.FilesItems.Processed = 0;
			session.FilesItems.Total = 0;
			session.FilesBytes.Processed = 0;
			session.FilesBytes.Total = 0;

			bool previewOnly;
			if ( previewOnly = session.Options.PreviewOnly ) {
				session.SynchronizationResult |= SynchronizationResult.Preview;
			}

			SynchronizationAction action;

			for ( int i = 0; i < fileCount; i++ ) {
				file = files[i];

				if ( session.ProcessedContent != null ) {
					// The processed tables exist only in folder runs; the file at position i is
					// recorded in the table for folder i.
					session.ProcessedContent[i][file.FullName] = Processed;
				}

				action = actions[i];
				switch ( action ) {
					case SynchronizationAction.CreateOrOverwriteWithMaster: {
						if ( masterFile == null ) {
							// Without a master there is nothing to copy; continue moves on to the
							// next file.
							continue;
						}

						if ( masterFile.Exists == true ) {
							session.AddFilesBytesToProcess( masterFile.Size );
						}

						// One MirroredFiles collects every target, so the master is read once for
						// all of them.
						if ( mirroredFiles == null ) {
							mirroredFiles = new MirroredFiles();
							mirroredFiles.Session = session;
							mirroredFiles.Checksum = 0;
						}

						mirroredFiles.Files.Add( file );
						break;
					}
					case SynchronizationAction.OverwriteAttributesOnly: {
						if ( masterFile == null ) {
							continue;
						}

						if ( previewOnly == false ) {
							masterFile.ApplyPropertiesTo( fileSystemEvents, fileSystemEventsUserData, file );
						}

						session.SynchronizationResult |= SynchronizationResult.ItemsSynchronized;

						membersProcessed = true;
						break;
					}
					case SynchronizationAction.Delete: {
						if ( previewOnly == false ) {
							file.Delete( fileSystemEvents, fileSystemEventsUserData );
						}

						session.SynchronizationResult |= SynchronizationResult.SomeItemsDeleted;

						membersProcessed = true;
						break;
					}
					case SynchronizationAction.SuspendedDelete:
					case SynchronizationAction.SuspendedCreateOrOverwrite: {
						// Suspended actions are only reported; the files are left as they are.
						session.SynchronizationResult |= SynchronizationResult.SomeActionsSuspended;
						break;
					}
				}; // end switch.
			} // End of :: iterate through the files of a collection

			if ( ( mirroredFiles != null ) && ( mirroredFiles.Files.Count > 0 ) ) {
				if ( previewOnly == false ) {
					// Requires a master, which holds because targets are only added when
					// masterFile is set.
					masterFile.CopyTo( fileSystemEvents, fileSystemEventsUserData, mirroredFiles, true );
				}

				session.SynchronizationResult |= SynchronizationResult.ItemsSynchronized;

				membersProcessed = true;
			}

			if ( membersProcessed == false ) {
				session.SynchronizationResult |= SynchronizationResult.NoActionTaken;
			}

			if ( ( masterFile != null ) && ( masterFile.Exists == true ) ) {
				// Example: a master last written at 09:30 stores 09:30, so on the next run any
				// file written after that counts as modified since the last synchronization.
				session.LastSynchronizationDate = masterFile.LastWriteDateTime;
			} else {
				session.LastSynchronizationDate = DateTime.Now;
			}
		}

		/// <summary>
		/// Returns false for a null item or one rejected by any filter; refreshing first lets the
		/// filters and later stages see current file system state.
		/// </summary>
		private static bool PerformFirstPassOnItem( SynchronizationEventsSession session, FileSystemEvents events, object userData, FileSystemItem item, bool performRefresh, ref uint checksum, Filter[] filters ) {
			bool result = false;
			if ( item != null ) {
				if ( performRefresh == true ) {
					item.Refresh( events, userData );
				}

				if ( ( filters == null ) || ( Filter.IsItemMatchingAll( item, filters ) == true ) ) {
					result = true;
				}
			}

			return result;
		}

		/// <summary>
		/// When deep is true, copies into dest if the lengths match and clones source otherwise;
		/// when it is false, source itself is returned.
		/// </summary>
		internal static Array CopyArray( Array dest, Array source, bool deep ) {
			int count;

			if ( ( deep == true ) && ( source != null ) ) {
				if ( ( dest != null ) && ( dest.Length == ( count = source.Length ) ) ) {
					Array.Copy( source, dest, count );
				} else {
					dest = (Array)source.Clone();
				}
			} else {
				dest = source;
			}

			return dest;
		}

		/// <summary>
		/// Returns null for a null source, reuses dest when the lengths match, and otherwise
		/// creates a new array of the given element type; Array.Copy throws if the elements do not
		/// fit that type.
		/// </summary>
		internal static Array CopyArray( Array dest, Array source, Type type ) {
			if ( source == null )
				return null;

			int count = source.Length;

			if ( dest != null && dest.Length == count ) {
				Array.Copy( source, dest, count );
			} else {
				dest = Array.CreateInstance( type, count );
				Array.Copy( source, dest, count );
			}

			return dest;
		}

		/// <summary>
		/// ToArray casts every element to the given type, so an element of another type throws
		/// InvalidCastException.
		/// </summary>
		internal static Array CopyArray( Array dest, ArrayList source, Type type ) {
			if ( source == null )
				return null;

			if ( ( dest != null ) && ( dest.Length == source.Count ) ) {
				source.CopyTo( dest );
			} else {
				dest = source.ToArray( type );
			}

			return dest;
		}

		/// <summary>
		/// True only when the list holds at least one FileSystemItem and every FileSystemItem in it
		/// is a folder; other objects are ignored. Example: [folder, "x"] gives true, and an empty
		/// list gives false.
		/// </summary>
		public static bool IsAFolderSynchronization( IList items ) {
			bool isAFolderSynchronization = true;
			bool foundAtLeastAnItem = false;

			int index, count;
			if ( ( count = items.Count ) <= 0 ) {
				return false;
			}

			for ( index = 0; index < count; index++ ) {
				FileSystemItem item = items[index] as FileSystemItem;

				if ( item != null ) {
					foundAtLeastAnItem = true;

					if ( ( item is AbstractFolder ) == false ) {
						isAFolderSynchronization = false;
						break;
					}
				}
			}

			return isAFolderSynchronization && foundAtLeastAnItem;
		}

		/// <summary>
		/// Searches from the end for a reference match or an IsSameAs match; callers pass a
		/// non-null target. The typed-array branch avoids the IList indexer on arrays passed by the
		/// public overloads.
		/// </summary>
		private static int LastIndexOf( IList items, FileSystemItem target ) {
			FileSystemItem[] filesystemarray;
			FileSystemItem fileSystemitem;

			if ( ( filesystemarray = items as FileSystemItem[] ) != null ) {
				for ( int i = unchecked( filesystemarray.Length ) - 1; i >= 0; i = checked( i - 1 ) ) {
					fileSystemitem = filesystemarray[i];
					if ( ReferenceEquals( target, fileSystemitem ) || target.IsSameAs( fileSystemitem ) ) {
						return i;
					}
				}

				return -1;
			}

			for ( int i = items.Count - 1; i >= 0; i-- ) {
				fileSystemitem = (FileSystemItem)items[i];
				if ( ReferenceEquals( target, fileSystemitem ) || target.IsSameAs( fileSystemitem ) ) {
					return i;
				}
			}

			return -1;
		}

		/// <summary>
		/// Created on first use and shared by every call, so metadata from different runs lives in
		/// one in-memory folder, one file per session name.
		/// </summary>
		private static FileSystemItem DefaultMetadataItem {
			get {
				if ( m_defaultMetadataFolder == null ) {
					m_defaultMetadataFolder = new MemoryFolder( "_Xceed.FileSystem.Synchronization", "\\MetaData" );
				}

				return m_defaultMetadataFolder;
			}
		}

		/// <summary>
		/// Stored as the value in the processed-file tables; only the keys are looked up.
		/// </summary>
		private static object Processed = new object();

		/// <summary>
		/// Sorts the irrelevant indexes in ascending order, which RemoveItemFromWorkList relies on
		/// when it stops at the first lower index.
		/// </summary>
		private static AscendingIntComparer AscendingIntComparer = new AscendingIntComparer();
		/// <summary>
		/// GetBytes with this encoding gives the UTF-16 bytes of the checksum text.
		/// </summary>
		private static Encoding Encoding = new UnicodeEncoding();

		/// <summary>
		/// Marks lists built inside this class; the full Synchronize uses them in place instead of
		/// copying.
		/// </summary>
		private class WorkArrayList : ArrayList {
			public WorkArrayList() {
			}

			public WorkArrayList( ICollection collection )
				: base( collection ) {
			}

			public WorkArrayList( int capacity )
				: base( capacity ) {
			}
		}

		/// <summary>
		/// Backing field for DefaultMetadataItem; null until the first access.
		/// </summary>
		private static AbstractFolder m_defaultMetadataFolder = null;
	}
}
