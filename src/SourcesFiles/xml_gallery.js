// xml_gallery.js : affichage de la galerie (xml_gallery.xml)
// Les lignes marquees "Flag:" sont reecrites par la fenetre Mise en page
var current = 0;
var buttonHeldDown = false; // pose par les liens precedent / suivant

// Affiche le texte (alt) des images des liens precedent / suivant, puis la premiere image
function Init() {
  ShowLinkText("PreviousLink");
  ShowLinkText("NextLink");
  ShowPicture(0);
}

function ShowLinkText(id) {
  var link = document.getElementById(id);
  var art = link.getElementsByTagName("img")[0];
  link.appendChild(document.createTextNode(" " + art.alt + " "));
}

// Affiche l'image i (le lien de sa vignette donne l'adresse de la grande image)
function ShowPicture(i) {
  var link = document.getElementById("thumb" + i);
  if (!link) return;
  if (document.getElementById("picture").src == link.href) return;
  current = i;
  var title = document.getElementById("title");
  title.innerHTML ="Chargement..."; // Flag:Wait
  if (title) title.style.visibility = "visible";
  document.getElementById("infos").innerHTML = "";
  document.getElementById("picture").src = link.href;
}

// Image chargee : cache le texte d'attente, affiche titre, description et date
function PictureLoaded() {
  var title = document.getElementById("title");
  if (title) title.style.visibility = "hidden";
  document.getElementById("infos").innerHTML = document.getElementById("info" + current).innerHTML;
}

function Previous() {
  ShowPicture(current - 1);
}

function Next() {
  ShowPicture(current + 1);
}

// Cache ou montre les vignettes
function ToggleThumbnailPanel() {
  var panel = document.getElementById("thumbnails");
  var ToggleThumbnailsLink = document.getElementById("ToggleThumbnailsLink");
  if (panel.style.display == "none") {
    panel.style.display = "";
    ToggleThumbnailsLink.innerHTML = "Grande image"; // Flag:ShowLarge
  } else {
    panel.style.display = "none";
    ToggleThumbnailsLink.innerHTML = "Petite image"; // Flag:ShowSmall
  }
}
