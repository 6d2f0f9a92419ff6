// Stand-in for TagLib.dll, the Windows DLL that src/Module1.vb declares. Built as libTagLib.so,
// which Mono loads for Lib "TagLib.dll"; it exports the four functions Module1 declares and hands
// the reading and writing to Debian's TagLib (libtag1-dev).
#include <taglib/fileref.h>
#include <taglib/mpegfile.h>
#include <taglib/id3v1tag.h>
#include <taglib/id3v2tag.h>
#include <taglib/tpropertymap.h>
#include <cstdlib>
#include <cstring>

using namespace TagLib;

// Module1.TagInfo as Mono marshals it: UTF-8 strings, then three Integers.
struct TagInfo {
  char *title, *artist, *album, *year, *track, *genre, *comment, *copyright, *performer, *lyrics;
  int length, picture, pictureSize;
};

static const char *extraKeys[] = {"COPYRIGHT", "PERFORMER", "LYRICS"};

static char *dup(const String &s) { return strdup(s.toCString(true)); }
static String text(const char *s) { return String(s ? s : "", String::UTF8); }
static String number(unsigned int n) { return n ? String::number(n) : String(); }

// An MP3 uses the ID3 tag that id3 chooses (1: ID3v1, 2: ID3v2); any other format its own tag.
static Tag *chosenTag(FileRef &f, int id3, bool create) {
  MPEG::File *mp3 = dynamic_cast<MPEG::File *>(f.file());
  if (!mp3) return f.tag();
  if (id3 == 1) return mp3->ID3v1Tag(create);
  return mp3->ID3v2Tag(create);
}

// COPYRIGHT, PERFORMER and LYRICS live in an MP3's ID3v2 tag (ID3v1 holds none), else in the
// file's own properties.
static PropertyMap properties(FileRef &f, Tag *t) {
  if (ID3v2::Tag *v2 = dynamic_cast<ID3v2::Tag *>(t)) return v2->properties();
  return dynamic_cast<MPEG::File *>(f.file()) ? PropertyMap() : f.file()->properties();
}

static void setProperties(FileRef &f, Tag *t, const PropertyMap &p) {
  if (ID3v2::Tag *v2 = dynamic_cast<ID3v2::Tag *>(t)) v2->setProperties(p);
  else if (!dynamic_cast<MPEG::File *>(f.file())) f.file()->setProperties(p);
}

extern "C" int Init() { return 1; }

extern "C" int GetVer() { return TAGLIB_MAJOR_VERSION | (TAGLIB_MINOR_VERSION << 16); }

extern "C" void Read_Tag(const char *fileName, int id3, TagInfo *info) {
  FileRef f(fileName);
  Tag *t = f.isNull() ? 0 : chosenTag(f, id3, false);
  PropertyMap p = t ? properties(f, t) : PropertyMap();
  ID3v1::Tag none;  // stands in for a missing tag: every field empty
  if (!t) t = &none;
  info->title = dup(t->title());
  info->artist = dup(t->artist());
  info->album = dup(t->album());
  info->year = dup(number(t->year()));
  info->track = dup(number(t->track()));
  info->genre = dup(t->genre());
  info->comment = dup(t->comment());
  char **extras[] = {&info->copyright, &info->performer, &info->lyrics};
  for (int i = 0; i < 3; i++) *extras[i] = dup(p[extraKeys[i]].toString());
  info->length = !f.isNull() && f.audioProperties() ? f.audioProperties()->lengthInSeconds() : 0;
  info->picture = 0;
  info->pictureSize = 0;
}

extern "C" int Save_Tag(const char *fileName, int id3, TagInfo *info) {
  FileRef f(fileName);
  if (f.isNull()) return 0;
  Tag *t = chosenTag(f, id3, true);
  t->setTitle(text(info->title));
  t->setArtist(text(info->artist));
  t->setAlbum(text(info->album));
  t->setYear(text(info->year).toInt());
  t->setTrack(text(info->track).toInt());
  t->setGenre(text(info->genre));
  t->setComment(text(info->comment));
  PropertyMap p = properties(f, t);
  const char *extras[] = {info->copyright, info->performer, info->lyrics};
  for (int i = 0; i < 3; i++) {
    if (text(extras[i]).isEmpty()) p.erase(extraKeys[i]);
    else p.replace(extraKeys[i], text(extras[i]));
  }
  setProperties(f, t, p);
  MPEG::File *mp3 = dynamic_cast<MPEG::File *>(f.file());
  if (!mp3) return f.save();
  return mp3->save(id3 == 1 ? MPEG::File::ID3v1 : MPEG::File::ID3v2, File::StripNone,
                   ID3v2::v4, File::DoNotDuplicate);
}
